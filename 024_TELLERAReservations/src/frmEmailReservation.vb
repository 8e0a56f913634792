' Emails either reservations or invoices, one message per row of whichever DataView the caller
' supplies, sending through SMTP or through Lotus Notes. The caller sets EmailInvoices or
' EmailReservations before the form fills. FillForm switches the base form into invoice mode when
' invoices were supplied. SendEmail checks the subject, loads the optional header and footer
' messages and configures one SmtpClient, then loops over the rows to build each body, attach
' files and send. In invoice mode each row gets a PDF rendered by GetInvoice into its own temp
' folder, and that folder is recorded in TempInvoiceDirectories.
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.SharedFunctions
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Data
Imports TELLERA.Configuration
Imports TELLERA.Outlook
Imports TELLERA.Reports
Imports TELLERA.Client.Core
Imports TELLERA.QueryRequestDtos
Imports System.Net
Imports System.Net.Mail

Public Class frmEmailReservation
    Inherits TELLERA.Reservations.frmEmail
    ''' <summary>
    ''' Rows to email when no invoice view is set; each row needs an EmailAddress column.
    ''' </summary>
    Private dvwReservations As DataView
    ''' <summary>
    ''' When set, this view is used instead of dvwReservations; its rows also need InvoiceNo,
    ''' DepartmentID and ReservationID.
    ''' </summary>
    Private dvwInvoices As DataView
    ''' <summary>
    ''' Grows by one folder path per invoice rendered, and is never cleared here.
    ''' </summary>
    Private gstrTempInvoiceDirectories As New List(Of String)

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

		' Add any initialization after the InitializeComponent() call.
		ShowHeadersFooters = True

    End Sub

	Public WriteOnly Property EmailReservations() As DataView
		Set(value As DataView)
			dvwReservations = value
		End Set
	End Property

	Public WriteOnly Property EmailInvoices() As DataView
		Set(value As DataView)
			dvwInvoices = value
		End Set
	End Property

	Public ReadOnly Property TempInvoiceDirectories() As List(Of String)
		Get
			' Returns the live list, not a copy, so the caller sees every folder created by
			' GetInvoice.
			Return gstrTempInvoiceDirectories
		End Get
	End Property

	Protected Overrides Sub FillForm()
		' Invoices must be set before the base FillForm runs so the base form can lay itself out
		' for invoice sending.
		If dvwInvoices IsNot Nothing Then
			Invoices = True
		End If

		MyBase.FillForm()
	End Sub

    Protected Overrides Sub SendEmail()
        Dim eml As EmailMessage = Nothing
        Dim drvReservation As DataRowView
        Dim MessageHeader As TELLERA.Configuration.Message = Nothing
        Dim MessageFooter As TELLERA.Configuration.Message = Nothing
        Dim blnInvoices As Boolean
        Dim strInvoice As String = Nothing

        Try
            Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Dim err As New TELLERA.Common.Globals.ErrorList

            ' A category with no messages reports EMSIDNothing; forcing 0 makes the header load
            ' below skip it as "no message".
            If cboEmailHeaderMessage.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then 'added to handle message categories without any messages
                cboEmailHeaderMessage.SelectedValue = 0
            End If

            If cboEmailFooterMessage.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then 'added to handle message categories without any messages
                cboEmailFooterMessage.SelectedValue = 0
            End If

            ' Only length is checked; an empty subject is allowed.
            If txtSubject.Text <> String.Empty Then
                If txtSubject.Text.Length > 255 Then
                    err.Add("Subject must be 255 characters or less")
                    SelectControl(txtSubject)
                End If
            End If

            If err.ErrorsExist Then
                err.Show()
                Exit Sub
            End If

            Dim strClause As String = String.Empty

            ' A selected value of 0 leaves MessageHeader as Nothing, which later drops the header
            ' block from the body.
            If Not cboEmailHeaderMessage.SelectedValue = 0 Then
                MessageHeader = New TELLERA.Configuration.Message
                MessageHeader.Load(cboEmailHeaderMessage.SelectedValue)
            End If

            If Not cboEmailFooterMessage.SelectedValue = 0 Then
                MessageFooter = New TELLERA.Configuration.Message
                MessageFooter.Load(cboEmailFooterMessage.SelectedValue)
            End If

			' Gmail applies when the user opts in directly, or defers to global settings whose
			' mode is Gmail.
			Dim blnUseGmail As Boolean = TELLERAUser.UseGmail OrElse (TELLERAUser.UseGlobalEmailSettings AndAlso TELLERASettings.EmailMode = EmailMode.Gmail)
			Dim smtpPort = TELLERASettings.SMTPServerPort

			If blnUseGmail Then
				' Gmail overrides the configured port with 587.
				smtpPort = 587
			End If

			Dim smtpClient As New SmtpClient(TELLERAUser.SMTPServer, smtpPort)
			' SSL is on when the setting asks for it; otherwise it is on only for Gmail.
			smtpClient.EnableSsl = If(TELLERASettings.SMTPUseSSL, True, blnUseGmail)
            ' ServicePointManager.SecurityProtocol is process-wide, so this choice affects every
            ' later connection in the application. Gmail always forces TLS 1.2. Settings 1 to 4
            ' map to TLS, SSL3, TLS 1.1 and TLS 1.2, and any other value leaves the current
            ' protocol unchanged.
            If TELLERASettings.SMTPSecurityProtocol <> 0 OrElse blnUseGmail Then
                If blnUseGmail Then
                    ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
                ElseIf TELLERASettings.SMTPSecurityProtocol = 1 Then
                    ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls
                ElseIf TELLERASettings.SMTPSecurityProtocol = 2 Then
                    ServicePointManager.SecurityProtocol = SecurityProtocolType.Ssl3
                ElseIf TELLERASettings.SMTPSecurityProtocol = 3 Then
                    ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls11
                ElseIf TELLERASettings.SMTPSecurityProtocol = 4 Then
                    ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
                End If
            End If
			Dim dvwEmail As DataView
			Select Case TELLERAUser.SMTPMode
				Case SMTPMode.UserCredentials
					' The stored SMTP password is encrypted and is decrypted only to build the
					' credential.
					Dim userCredential As New System.Net.NetworkCredential(TELLERAUser.SMTPUserName, TELLERA.Common.Functions.Decrypt(TELLERAUser.SMTPPassword))
					smtpClient.Credentials = userCredential
				Case SMTPMode.WindowsLogonCredentials
					smtpClient.UseDefaultCredentials = True
			End Select

            ' When both views were supplied, invoices win and the reservation view is ignored.
            If dvwInvoices IsNot Nothing Then
                dvwEmail = dvwInvoices
                blnInvoices = True
                prgInvoices.Maximum = dvwEmail.Count
                lblSendingInvoices.Visible = True
                prgInvoices.Visible = True
            Else
                dvwEmail = dvwReservations
            End If

            ' DoEvents in the loop lets the UI take clicks, so Send is disabled to stop a second
            ' run starting mid-loop.
            btnSend.Enabled = False

            For Each drvReservation In dvwEmail
                If blnInvoices Then
                    ' The guard keeps PerformStep from pushing the bar past Maximum.
                    If prgInvoices.Value < prgInvoices.Maximum Then
                        prgInvoices.PerformStep()
                    End If
                    lblSendingInvoices.Text = "Sending Invoices " & prgInvoices.Value & " of " & prgInvoices.Maximum
                    Application.DoEvents()
                    ' The wait cursor is set again after DoEvents has pumped messages.
                    Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                End If

                eml = New EmailMessage

                eml.From = New MailAddress(txtFrom.Text)

                ' A row may hold several recipients separated by semicolons.
                For Each strEmail In drvReservation("EmailAddress").ToString.Split(";")
                    eml.To.Add(strEmail)
                Next

                If txtCC.Text <> String.Empty Then
                    For Each strEmail In txtCC.Text.Replace(",", ";").Split(";")
                        eml.CC.Add(strEmail)
                    Next
                End If

                If txtBCC.Text <> String.Empty Then
                    For Each strEmail In txtBCC.Text.Replace(",", ";").Split(";")
                        eml.Bcc.Add(strEmail)
                    Next
                End If


                eml.Subject = txtSubject.Text

                If TELLERAUser.EmailFormat = EmailFormat.HTML Then
                    eml.IsBodyHtml = True
                    ' The header prefers its HTML text and falls back to the plain Message. Both
                    ' are wrapped in a DIV ahead of the editor body.
                    If MessageHeader IsNot Nothing Then
                        If MessageHeader.HTMLMessage <> String.Empty Then
                            eml.Body = "<DIV>" & MessageHeader.HTMLMessage & "</DIV><BR>"
                        Else
                            eml.Body = "<DIV>" & MessageHeader.Message & "</DIV><BR>"
                        End If
                    End If
                    ' Inline spell-check markers are cleaned up before BodyHtml is read so they do
                    ' not end up in the sent HTML.
                    txtBodyHTML.CleanUpInlineSpellCheckMarkers()
                    eml.Body &= txtBodyHTML.BodyHtml
                    If MessageFooter IsNot Nothing Then
                        If MessageFooter.HTMLMessage <> String.Empty Then
                            eml.Body &= "<BR><BR><DIV>" & MessageFooter.HTMLMessage & "</DIV>"
                        Else
                            eml.Body &= "<BR><BR><DIV>" & MessageFooter.Message & "</DIV>"
                        End If
                    End If
                Else
                    If MessageHeader IsNot Nothing Then
                        eml.Body = MessageHeader.Message
                    End If
                    ' The plain body always starts with two line breaks, even when there is no
                    ' header.
                    eml.Body &= vbCrLf & vbCrLf & txtBodyPlain.Text
                    If MessageFooter IsNot Nothing Then
                        eml.Body &= vbCrLf & vbCrLf & MessageFooter.Message
                    End If
                End If
                ' Lotus Notes receives attachments only as file names. It gets no Attachment
                ' objects, no parent link and no Save call below.
                If TELLERAUser.UseLotusNotes Then
                    eml.AttachmentFileNames = Attachments
                    If blnInvoices Then
                        ' The invoice PDF is generated per row, right before sending, so each
                        ' message carries its own invoice.
                        strInvoice = GetInvoice(drvReservation)
                        eml.AttachmentFileNames.Add(strInvoice)
                    End If
                    Functions.SendLotusNotesEmail(eml)
                Else
                    eml.AttachmentFileNames = Attachments
                    For Each strAttachment As String In Attachments
                        eml.Attachments.Add(New System.Net.Mail.Attachment(strAttachment))
                        eml.Attachment = True
                    Next

                    If blnInvoices Then
                        strInvoice = GetInvoice(drvReservation)
                        eml.AttachmentFileNames.Add(strInvoice)
                        eml.Attachments.Add(New System.Net.Mail.Attachment(strInvoice))
                        eml.Attachment = True
                        ' Only invoice emails are linked back to the reservation they belong to.
                        eml.ParentTypeID = ParentType.Reservation
                        eml.ParentID = drvReservation.Item("ReservationID")
                    End If

                    Try
                        smtpClient.Send(eml)
                    Catch ex As System.Net.Mail.SmtpException
                        ' InsufficientStorage is treated as throttling and is retried exactly
                        ' once. A second failure, or any other error, propagates to the outer
                        ' handler. That aborts the remaining rows and leaves the form open, while
                        ' messages already sent stay sent.
                        If ex.StatusCode = SmtpStatusCode.InsufficientStorage Then     'Throttling
                            Try
                                smtpClient.Send(eml)
                            Catch newex As Exception
                                Throw newex
                            End Try
                        Else
                            Throw ex
                        End If
                    Catch ex As Exception
                        Throw ex
                    End Try

                End If

                If Not TELLERAUser.UseLotusNotes Then
                    ' Only SMTP messages are saved after a successful send.
                    eml.Save()
                End If

                If strInvoice IsNot Nothing Then
                    ' Removing this row's invoice path from Attachments keeps the next row from
                    ' sending it too, in case the path reached Attachments through
                    ' AttachmentFileNames.
                    Attachments.Remove(strInvoice)
                    strInvoice = Nothing
                End If
                eml.Dispose()

            Next
            ' The form closes only after every row has been sent.
            Close()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
            ' On failure mid-row, the pending invoice path is still taken out of Attachments and
            ' the current message is disposed.
            If strInvoice IsNot Nothing Then
                Attachments.Remove(strInvoice)
            End If
            If eml IsNot Nothing Then
                eml.Dispose()
            End If
        End Try
    End Sub

    Private Function GetInvoice(ByVal drv As DataRowView) As String
        ' For InvoiceNo 1042 the file is "<Temp>\TELLERA Invoice 1042\Invoice.pdf". Re-sending the
        ' same invoice reuses that folder and overwrites the file.
        Dim strPath As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\TELLERA Invoice " & drv("InvoiceNo")
        Dim strFileName As String = strPath & "\" & "Invoice.pdf"
		Dim rpt As rptConfirmation = Nothing
		Dim blnMessageHTML As Boolean
		Dim dac As New TELLERA.Common.DataAccessComponent
		Dim prm As SqlClient.SqlParameterCollection = dac.ParameterCollection
		Dim ds As New DataSet("Invoices")
		' A one-row DataSet named Invoices, with table Data and InvoiceNo mapped as an attribute,
		' serializes through GetXml into the XML list that both stored procedures take as
		' @InvoiceList.
		Dim dtb = ds.Tables.Add("Data")
		ds.Tables("Data").Columns.Add("InvoiceNo", GetType(String)).ColumnMapping = MappingType.Attribute
		Dim drw = dtb.NewRow
		drw("InvoiceNo") = drv("InvoiceNo")
		dtb.Rows.Add(drw)
		prm.Clear()
		prm.Add("@InvoiceList", SqlDbType.Xml).Value = ds.GetXml
		Dim drd = dac.ExecuteReader("tellera_BIL_Invoices_MessageHTML", prm)
		' With no row returned, blnMessageHTML stays False and the ActiveReports layout below is
		' used.
		If drd.Read() Then
			blnMessageHTML = drd("MessageHTML")
		End If
		drd.Close()


		Dim dvwReservations As New DataView
		Dim dvwTransactions As New DataView
		Dim dvwTransactionSummary As New DataView
		Dim dvwSpaceReservations As New DataView
		Dim lstHeaderFields As New ArrayList

		prm.Clear()
		' The parameters are cleared and re-added because the same collection was used by the
		' first reader.
		prm.Add("@InvoiceList", SqlDbType.Xml).Value = ds.GetXml
		prm.Add("@DepartmentID", SqlDbType.Int).Value = drv.Item("DepartmentID")

		' Results are read by position: table 0 holds reservation details, 1 transactions, 2 the
		' transaction summary, 3 header field IDs and 4 space reservations.
		Dim dts = dac.RetrieveDataset("tellera_BIL_Invoices_Reprint", prm)

		dvwReservations.Table = dts.Tables(0)
		dvwReservations.Sort = "ReservationID, Sequence"
        Functions.PrepareConfirmationDetail(dvwReservations, True)

        dvwTransactions.Table = dts.Tables(1)
		dvwTransactions.Sort = "ReservationID"


		dvwTransactionSummary.Table = dts.Tables(2)

		For Each row As DataRow In dts.Tables(3).Rows
			lstHeaderFields.Add(CType(row.Item("FieldID"), TELLERA.Common.Constants.DepartmentHeaderField))
		Next

		dvwSpaceReservations.Table = dts.Tables(4)

		' The folder is created on first use, so the PDF export has somewhere to write.
		If Not My.Computer.FileSystem.DirectoryExists(strPath) Then
			My.Computer.FileSystem.CreateDirectory(strPath)
		End If


		If blnMessageHTML Then
            ' Distinct TransactionID values are collected in the order the ReservationID-sorted
            ' view yields them.
            Dim ReservationIDList As New List(Of Integer)

            For Each drvConfirmation As DataRowView In dvwTransactions
                If Not ReservationIDList.Contains(CType(drvConfirmation.Item("TransactionID"), Integer)) Then
                    ReservationIDList.Add(CType(drvConfirmation.Item("TransactionID"), Integer))
                End If
            Next

            ' The HTML-message path renders with the DevExpress confirmation report titled
            ' "Invoice", then exports straight to PDF.
            Dim rptConf As rptDXConfirmation = CType(Functions.GetDXConfirmationReport(Nothing,
                                                 ReservationIDList,
                                                 dvwTransactions,
                                                 dvwTransactionSummary,
                                                 dvwReservations,
                                                 dvwSpaceReservations,
                                                 lstHeaderFields,
                                                 False,
                                                 "Invoice",
                                                 True,
                                                 True,
                                                 False,
                                                 False), rptDXConfirmation)

            rptConf.ExportToPdf(strFileName)


        Else

			' Otherwise the ActiveReports confirmation is configured as an invoice reprint, with
			' the same five views assigned to its data properties.
			rpt = New rptConfirmation
			rpt.DataSource = dvwTransactions
			rpt.ReportName = "Invoice"
			rpt.ReportTitle = "Invoice"
			rpt.Invoice = True
			rpt.InvoiceReprint = True
			rpt.SubReportData = dvwReservations
			rpt.DepartmentData = dvwTransactionSummary
			rpt.Transactions = dvwSpaceReservations
            rpt.ShowTransactions = False
			rpt.HeaderFields = lstHeaderFields
			rpt.RepeatHeader = False

			Dim mgn As DataDynamics.ActiveReports.Document.Margins

			' A4 uses 0.25 margins on all sides. Any other paper size prints on Letter with
			' margins of 0.5, 0.25, 0.4 and 0.25.
			If TELLERAUser.PaperSize = PaperSize.A4 Then
				mgn = New DataDynamics.ActiveReports.Document.Margins(0.25, 0.25, 0.25, 0.25)
				rpt.PageSettings.PaperKind = Drawing.Printing.PaperKind.A4
			Else
				mgn = New DataDynamics.ActiveReports.Document.Margins(0.5, 0.25, 0.4, 0.25)
				rpt.PageSettings.PaperKind = Drawing.Printing.PaperKind.Letter
			End If
			rpt.PageSettings.Margins = mgn
			' Run must finish before rpt.Document holds pages to export.
			rpt.Run()

			PdfExport.Export(rpt.Document, strFileName)
		End If

		dac.Dispose()
		dac = Nothing
		prm = Nothing
		' The folder is added even if it already existed, so the list can hold duplicates when the
		' same invoice is sent twice.
		gstrTempInvoiceDirectories.Add(strPath)
		Return strFileName
    End Function


End Class
