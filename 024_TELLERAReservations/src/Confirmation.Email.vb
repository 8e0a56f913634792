' Builds a reservation confirmation email and hands it off either to the in-app frmEmail window
' (when Lotus Notes or an SMTP server is configured) or to an Outlook message that is sent
' directly. The first header row supplies recipient addresses and subject values, the detail rows
' whose RecordType is 210 supply the booking lines, and stored header and footer messages wrap the
' body. Settings come from the open frmReportSetupConfirmation when Me.Form is set, otherwise from
' rows of Me.Settings selected by FieldName. Two labels split the flow: the frmEmail path jumps to
' PreOutlook to skip subject substitution and later to PostOutlook to skip the Outlook block. Any
' exception, including the no-data case, is passed to ErrorHandler.
Imports DataDynamics.ActiveReports.Export.Pdf
Imports DevExpress.XtraPrinting

Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals

Imports System.Drawing.Printing
Imports System.IO
Imports System.Text


Partial Public Class Confirmation
  Inherits ReportSetup

#Region "Public Methods"

  ''' <summary>
  ''' Builds the body according to intEmailFormat and the user's EmailFormat, collects attachments,
  ''' and either shows frmEmail or sends through Outlook. The attachment, pricing and recipient
  ''' flags are read at several points, so one flag can affect both the frmEmail and the Outlook
  ''' branch. strConfirmationFile, when non-empty, is an extra file path attached on both routes.
  ''' </summary>
  Public Sub EmailConfirmation(intReservationID As Integer, blnAttachConfirmation As Boolean, rpt As rptConfirmation, blnAttachICSFile As Boolean, intEmailFormat As TELLERA.Common.Constants.ConfirmationEmailFormat, intEmailHeaderMessage As Integer, blnSuppressPricing As Boolean, intEmailFooterMessage As Integer, blnSuppressLocation As Boolean, strTitle As String, blnEmailToContact As Boolean, blnEmailToAltContact As Boolean, blnEmailToGroup As Boolean, blnEmailToWebUser As Boolean, blnEmailCCContact As Boolean, blnEmailCCAltContact As Boolean, blnEmailCCGroup As Boolean, blnEmailCCWebUser As Boolean, blnAddReservationIdToFileName As Boolean, Optional strConfirmationFile As String = "")

    Dim intIdx As Integer
    Dim intLastTextRowIdx As Integer
    Dim blnShowDisplayMessagesAsHTML As Boolean
    ' One Message object is reused for the header and footer; each Load replaces whatever the
    ' previous Load put into it.
    Dim objMessage As New Configuration.Message
    ' Stays Nothing when Outlook is used or when neither Lotus Notes nor an SMTP server is set, so
    ' every later use of it sits behind the same route checks.
    Dim objEmailer As frmEmail = Nothing
    Dim objDataView As DataView
    Dim objDataRowView As DataRowView
    Dim strExtraEmailMessage As String = String.Empty
    Dim strLine1 As String
    Dim strBody As New StringBuilder()
    ' Template for the subject line; only the Outlook route fills in its %1% to %7% placeholders.
    Dim strEmailSubjectLine As String = Variables.TELLERASettings.EmailSubjectLine
    Dim strContactEmailAddress As String
    Dim strAltContactEmailAddress As String
    Dim strGroupEmailAddress As String
    Dim strWebUserEmailAddress As String
    ' Used only when Outlook is the route and the ActiveReports report is attached as PDF.
    Dim pdfExport As New PdfExport
    Dim strConfirmationTitle As String = String.Empty
    Try
      If Me.Form IsNot Nothing Then
        ' With a setup form open, the checkbox on that form decides whether stored messages are
        ' shown in their HTML version.
        blnShowDisplayMessagesAsHTML = DirectCast(DirectCast(Me.Form, frmReportSetupConfirmation).chkDisplayMessagesAsHTML, CheckBox).Checked
      Else
        ' Without a form, the setting is read from the row whose FieldName matches; if there is no
        ' such row the flag keeps its default of False.
        Me.Settings.RowFilter = "FieldName = 'DisplayMessagesAsHTML'"
        If Settings.Count <> 0 Then
          ' FieldValue is converted implicitly to Boolean, so the stored value must be convertible
          ' or the Catch receives the exception.
          blnShowDisplayMessagesAsHTML = Settings(0)("FieldValue")
        End If
      End If
      ' Prepares the frmEmail window together with the confirmation attachment. For Outlook this
      ' happens later, after the Outlook message has been created.
      If blnAttachConfirmation Then
        ' Under Outlook nothing is done at this point; the confirmation PDF is exported near the
        ' end of the method.
        If Variables.TELLERAUser.UseOutlook Then
        Else
          If Variables.TELLERAUser.UseLotusNotes OrElse Variables.TELLERAUser.SMTPServer <> String.Empty Then
            ' The HTML-messages flag also decides which report is attached: the DevExpress report
            ' exported to PDF here, or the ActiveReports report passed into frmEmail.
            If blnShowDisplayMessagesAsHTML Then
              objEmailer = New frmEmail
              If Me.Form IsNot Nothing Then
                ' Overwrites the blnSuppressPricing argument with the form or setting value. The
                ' same overwritten value then reaches the body builders further down.
                blnSuppressPricing = DirectCast(DirectCast(Me.Form, frmReportSetupConfirmation).chkSuppressPricing, CheckBox).Checked
                strConfirmationTitle = DirectCast(Me.Form, frmReportSetupConfirmation).txtConfirmationTitle.Text
              Else
                ' A missing SuppressPricing row leaves the caller's argument in place, while a
                ' missing Title row falls back to "Confirmation".
                Me.Settings.RowFilter = "FieldName = 'SuppressPricing'"
                If Settings.Count <> 0 Then
                  blnSuppressPricing = Settings(0)("FieldValue")
                End If
                Me.Settings.RowFilter = "FieldName = 'Title'"
                If Me.Settings.Count = 0 Then
                  strConfirmationTitle = "Confirmation"
                Else
                  strConfirmationTitle = Me.Settings(0)("FieldValue")
                End If
              End If
              'Setup report for RDL reports
              Dim objRpt As rptDXConfirmation = GetDXConfirmationReport(intReservationID, dvwHeader, dvwDepartment, dvwDetail, aintHeaderFields, blnSuppressPricing, strConfirmationTitle)
              'Create temp path for file
              Dim strFullPath As String = Variables.TELLERAUser.TempFilePath & RemoveFileNameSpecialCharacters(strConfirmationTitle) & IIf(blnAddReservationIdToFileName, "-" & intReservationID.ToString(), String.Empty) & ".pdf"
              'Delete File if exists
              If My.Computer.FileSystem.FileExists(strFullPath) Then My.Computer.FileSystem.DeleteFile(strFullPath)
              objRpt.ExportToPdf(strFullPath)
              ' The exported PDF is attached by its path.
              objEmailer.Attachments.Add(strFullPath)
            Else
              ' The ActiveReports report object is handed directly to the email form's constructor
              ' instead of being exported here.
              objEmailer = New frmEmail(rpt)
            End If
          End If
        End If
      Else
        ' With no confirmation attached, the non-Outlook routes still need an empty frmEmail to
        ' receive the body and recipients.
        If Variables.TELLERAUser.UseOutlook Then

        ElseIf Variables.TELLERAUser.UseLotusNotes OrElse Variables.TELLERAUser.SMTPServer <> String.Empty Then
          objEmailer = New frmEmail
        End If
      End If

      ' Checked after frmEmail may already have been created. The exception goes to the Catch
      ' below, so nothing is shown or sent.
      If Me.HeaderData.Count = 0 Then Throw New Exception("No data to print.", Variables.TELLERAException)

      ' Only the first header row is used for addresses and subject fields. The variable is reused
      ' later as the loop row, so later code must not rely on it still holding the header.
      objDataRowView = Me.HeaderData.Item(0)

      ' The guard is needed because objEmailer is Nothing on the Outlook route.
      If objEmailer IsNot Nothing Then
        If Me.Form IsNot Nothing Then
          ' The department comes from the form's combo box. Otherwise it comes from a DepartmentID
          ' setting, and failing that from the current user's own department.
          objEmailer.DepartmentID = DirectCast(Me.Form, frmReportSetupConfirmation).cboDepartment.SelectedValue
        Else
          Me.Settings.RowFilter = "FieldName = 'DepartmentID'"
          If Me.Settings.Count = 0 Then
            objEmailer.DepartmentID = Variables.TELLERAUser.DepartmentID
          Else
            objEmailer.DepartmentID = Me.Settings(0)("FieldValue")
          End If
        End If
      End If

      ' Nz turns database nulls into empty strings, so the later "<> String.Empty" tests can tell
      ' a missing address from a real one.
      strContactEmailAddress = Nz(objDataRowView("EmailAddress"), String.Empty)
      strAltContactEmailAddress = Nz(objDataRowView("AltEmailAddress"), String.Empty)
      strGroupEmailAddress = Nz(objDataRowView("GroupEmailAddress"), String.Empty)
      strWebUserEmailAddress = Nz(objDataRowView("WebUserEmailAddress"), String.Empty)

      ' frmEmail route: it gets attachments and the raw reservation fields, then jumps past the
      ' Outlook subject substitution. If no route is configured at all, both this block and the
      ' Outlook blocks are skipped, and the body is built but never used.
      If Not Variables.TELLERAUser.UseOutlook Then
        If Variables.TELLERAUser.UseLotusNotes OrElse Variables.TELLERAUser.SMTPServer <> String.Empty Then
          ' The caller's extra file is attached whenever its path is non-empty.
          If strConfirmationFile <> String.Empty Then
            objEmailer.Attachments.Add(strConfirmationFile)
          End If
          ' CreateICSFile must return True before the fixed-name calendar file is attached, so a
          ' failed creation simply leaves it off. Because the name is fixed, each call writes over
          ' the same ICS file.
          If blnAttachICSFile AndAlso CreateICSFile(intReservationID) Then objEmailer.Attachments.Add(Variables.TELLERAUser.TempFilePath & "Confirmation.ics")
          If Me.Form IsNot Nothing Then
            ' The attachment picker is offered only when a setup form is open, so a run without a
            ' form never opens a dialog.
            If DirectCast(Me.Form, frmReportSetupConfirmation).chkPromptForAttachments.Checked Then
              Dim dvwAttachments As DataView = List.ReservationAttachments(intReservationID)
              ' The picker opens when there is at least one stored attachment. With none, no
              ' dialog is shown and nothing from this list is attached.
              If dvwAttachments.Count > 0 Then
                Dim frmAttachments As New frmReservationAttachments
                frmAttachments.Attachments = dvwAttachments
                Dim att As Attachment
                Dim strFileName As String = String.Empty
                ' Modal dialog owned by the setup form's MDI parent; AttachmentIDs holds whatever
                ' the user selected once it closes.
                frmAttachments.ShowDialog(DirectCast(Me.Form, frmReportSetupConfirmation).MdiParent)
                For Each intID As Integer In frmAttachments.AttachmentIDs
                  att = New Attachment
                  att.Load(intID)
                  strFileName = Variables.TELLERAUser.TempFilePath & att.FileName
                  ' Each stored attachment is written out under its own file name in the temp
                  ' folder; False replaces any existing file instead of appending to it.
                  My.Computer.FileSystem.WriteAllBytes(strFileName, att.StoredFile, False)
                  objEmailer.Attachments.Add(strFileName)
                  ' Registers the file for later cleanup, and the Contains check keeps repeated
                  ' sends from listing the same path twice.
                  If Not Variables.TELLERAUser.TempFilesToBeDeleted.Contains(strFileName) Then Variables.TELLERAUser.TempFilesToBeDeleted.Add(strFileName)
                Next
                frmAttachments.Dispose()
                frmAttachments = Nothing
              End If
            End If
          End If
          ' These fields are passed as raw values for frmEmail to use. ReservationID, GroupName
          ' and EventName are not wrapped in Nz, unlike the other columns.
          objEmailer.ReservationID = objDataRowView("ReservationID")
          objEmailer.GroupName = objDataRowView("GroupName")
          objEmailer.EventName = objDataRowView("EventName")
          ' A null first booking becomes Nothing rather than an empty string.
          objEmailer.FirstBooking = Nz(objDataRowView("FirstBooking"), Nothing)
          objEmailer.BuildingCode = Nz(objDataRowView("BuildingCode"), String.Empty)
          objEmailer.RoomCode = Nz(objDataRowView("RoomCode"), String.Empty)
          objEmailer.ReservationLocation = Nz(objDataRowView("Location"), String.Empty)
          objEmailer.ContactEmailAddress = strContactEmailAddress
          objEmailer.AltContactEmailAddress = strAltContactEmailAddress
          objEmailer.GroupEmailAddress = strGroupEmailAddress
          objEmailer.WebUserEmailAddress = strWebUserEmailAddress
          objEmailer.EmailToContact = blnEmailToContact
          objEmailer.EmailToAltContact = blnEmailToAltContact
          objEmailer.EmailToGroup = blnEmailToGroup
          objEmailer.EmailToWebUser = blnEmailToWebUser
          objEmailer.EmailCCContact = blnEmailCCContact
          objEmailer.EmailCCAltContact = blnEmailCCAltContact
          objEmailer.EmailCCGroup = blnEmailCCGroup
          objEmailer.EmailCCWebUser = blnEmailCCWebUser
          ' Skips the subject-line block, which only applies to Outlook.
          GoTo PreOutlook
        End If
      End If

      If Variables.TELLERAUser.UseOutlook Then
        ' Placeholders map to header columns. Example: template "Res %1% - %3%" with ID 1234 and
        ' event "Meeting" becomes "Res 1234 - Meeting". Placeholders that are not in the template
        ' are left untouched.
        strEmailSubjectLine = strEmailSubjectLine.Replace("%1%", objDataRowView("ReservationID"))
        strEmailSubjectLine = strEmailSubjectLine.Replace("%2%", objDataRowView("GroupName"))
        strEmailSubjectLine = strEmailSubjectLine.Replace("%3%", objDataRowView("EventName"))
        ' A null first booking clears %4% instead of formatting it, because Format cannot format
        ' DBNull as a date.
        If Not IsNull(objDataRowView("FirstBooking")) Then
          strEmailSubjectLine = strEmailSubjectLine.Replace("%4%", Format(objDataRowView("FirstBooking"), Variables.TELLERAUser.FormatDateShortPlusDay))
        Else
          strEmailSubjectLine = strEmailSubjectLine.Replace("%4%", String.Empty)
        End If
        strEmailSubjectLine = strEmailSubjectLine.Replace("%5%", Nz(objDataRowView("BuildingCode"), String.Empty))
        strEmailSubjectLine = strEmailSubjectLine.Replace("%6%", Nz(objDataRowView("RoomCode"), String.Empty))
        strEmailSubjectLine = strEmailSubjectLine.Replace("%7%", Nz(objDataRowView("Location"), String.Empty))
      End If

' Body construction, shared by both routes. Detail goes to the helper methods, Summary and
' MobileFriendly are built inline, and None carries only header and footer messages. Any other
' combination adds nothing to the body.
PreOutlook:
      If intEmailFormat = ConfirmationEmailFormat.Detail AndAlso Variables.TELLERAUser.EmailFormat = EmailFormat.PlainText Then
        'Email Format is plain text and send as message body has been selected, so use plain text.
        GetDetailPlainTextBody(strBody, objDataRowView, intEmailHeaderMessage, intEmailFooterMessage, blnSuppressPricing)
      ElseIf intEmailFormat = ConfirmationEmailFormat.Detail AndAlso Variables.TELLERAUser.EmailFormat = EmailFormat.HTML Then
        'Email Format is HTML and send as message body has been selected, so use HTML.
        GetDetailHTMLBody(strBody, objDataRowView, intEmailHeaderMessage, intEmailFooterMessage, blnSuppressPricing, strTitle, blnShowDisplayMessagesAsHTML)
      ElseIf intEmailFormat = ConfirmationEmailFormat.Summary OrElse intEmailFormat = ConfirmationEmailFormat.MobileFriendly Then

        If Variables.TELLERAUser.EmailFormat = EmailFormat.PlainText Then
          ' A header message ID of 0 means no header message.
          If intEmailHeaderMessage <> 0 Then
            objMessage.Load(intEmailHeaderMessage)
            strExtraEmailMessage = objMessage.Message & vbNewLine & vbNewLine
          End If
          ' The group label comes from settings, so the body uses the site's own term for a group.
          strExtraEmailMessage = strExtraEmailMessage & "Reservation No: " & objDataRowView("ReservationID") & vbNewLine & Variables.TELLERASettings.GroupTitleSingular & ": " & objDataRowView("GroupName") & vbNewLine & vbNewLine
          strBody.Append(strExtraEmailMessage)
          ' The "Summary of Bookings" caption is written for both Summary and MobileFriendly; the
          ' column heading and dashed rule are written only for Summary.
          strLine1 = "Summary of Bookings" & vbNewLine & vbNewLine
          If intEmailFormat = ConfirmationEmailFormat.Summary Then
            If blnSuppressLocation Then
              ' The header row's MultipleTimeZones value decides whether a TZ column is added. The
              ' detail rows carry their own value, and each row is formatted by that value.
              If objDataRowView("MultipleTimeZones") Then
                strLine1 = strLine1 & "Date" & Space(16) & "Start" & Space(7) & "End" & Space(2) & "TZ" & Space(4) & "Status" & vbNewLine
                ' The rule is 59 dashes with TZ and 53 without; the 6-character difference equals
                ' "TZ" plus its four spaces.
                intLastTextRowIdx = 59
              Else
                strLine1 = strLine1 & "Date" & Space(16) & "Start" & Space(7) & "End" & Space(2) & "Status" & vbNewLine
                intLastTextRowIdx = 53
              End If
            Else
              If objDataRowView("MultipleTimeZones") Then
                ' The room caption is padded out to intMaxRoomLength, the same width the rows
                ' below use for location. A caption longer than that width gives Space a negative
                ' count, which raises an exception that ends in the Catch.
                strLine1 = strLine1 & "Date" & Space(16) & "Start" & Space(7) & "End" & Space(2) & "TZ" & Space(4) & Variables.TELLERASettings.RoomTitleSingular & Space(intMaxRoomLength - Variables.TELLERASettings.RoomTitleSingular.Length) & "Status" & vbNewLine
                intLastTextRowIdx = 59 + intMaxRoomLength
              Else
                strLine1 = strLine1 & "Date" & Space(16) & "Start" & Space(7) & "End" & Space(2) & Variables.TELLERASettings.RoomTitleSingular & Space(intMaxRoomLength - Variables.TELLERASettings.RoomTitleSingular.Length) & "Status" & vbNewLine
                intLastTextRowIdx = 53 + intMaxRoomLength
              End If
            End If
            ' Draws the dashed underline one character per pass, to the width chosen above.
            For intIdx = 1 To intLastTextRowIdx
              strLine1 = strLine1 & "-"
            Next
            strLine1 = strLine1 & vbNewLine
          End If

          strBody.Append(strLine1)
        Else
          If intEmailHeaderMessage <> 0 Then
            objMessage.Load(intEmailHeaderMessage)
            ' The stored HTML version is used only when the flag is on and that version is
            ' non-empty; otherwise the plain message is used, with line breaks turned into <BR>.
            If blnShowDisplayMessagesAsHTML AndAlso objMessage.HTMLMessage <> String.Empty Then
              strBody.Append("<DIV>" & objMessage.HTMLMessage & "</DIV><BR>")
            Else
              strBody.Append("<DIV style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;"">" & objMessage.Message.Replace(vbNewLine, "<BR>") & "</DIV><BR>")
            End If
          End If
          strBody.Append("<DIV style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;"">Reservation No: " & objDataRowView("ReservationID") & "</DIV>")
          strBody.Append("<DIV style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;"">" & Variables.TELLERASettings.GroupTitleSingular & ": " & objDataRowView("GroupName") & "</DIV><BR/>")
          strLine1 = "<DIV style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;"">Summary of Bookings</DIV><BR/>"
          strBody.Append(strLine1)
          ' The table is opened here and closed after the loop, and only for Summary;
          ' MobileFriendly uses stacked DIVs instead.
          If intEmailFormat = ConfirmationEmailFormat.Summary Then
            strBody.Append("<TABLE style=""width: 100%"">" & vbLf)
            strBody.Append("<TBODY>" & vbLf)
            strBody.Append("<TR>" & vbLf)
            strBody.Append("<TD style=""FONT-WEIGHT: bold; FONT-SIZE: 8pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 10%;BORDER-BOTTOM: black thin solid;"">Date</TD>" & vbLf)
            strBody.Append("<TD style=""FONT-WEIGHT: bold; FONT-SIZE: 8pt; FONT-FAMILY: Arial; TEXT-ALIGN: right;width: 8%;BORDER-BOTTOM: black thin solid;"">Start</TD>" & vbLf)
            strBody.Append("<TD style=""FONT-WEIGHT: bold; FONT-SIZE: 8pt; FONT-FAMILY: Arial; TEXT-ALIGN: right;width: 8%;BORDER-BOTTOM: black thin solid;"">End</TD>" & vbLf)
            ' The header cells are added under the same conditions as the row cells in the loop,
            ' so the columns line up when the header and detail rows agree on MultipleTimeZones.
            If objDataRowView("MultipleTimeZones") Then
              strBody.Append("<TD style=""FONT-WEIGHT: bold; FONT-SIZE: 8pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 4%;BORDER-BOTTOM: black thin solid;"">TZ</TD>" & vbLf)
            End If
            If Not blnSuppressLocation Then
              If intEmailFormat = ConfirmationEmailFormat.Summary Then
                strBody.Append("<TD style=""FONT-WEIGHT: bold; FONT-SIZE: 8pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 10%;BORDER-BOTTOM: black thin solid;"">" & Variables.TELLERASettings.BuildingTitleSingular & "</TD>" & vbLf)
              End If
              strBody.Append("<TD style=""FONT-WEIGHT: bold; FONT-SIZE: 8pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 10%;BORDER-BOTTOM: black thin solid;"">" & Variables.TELLERASettings.RoomTitleSingular & "</TD>" & vbLf)
            End If
            strBody.Append("<TD style=""FONT-WEIGHT: bold; FONT-SIZE: 8pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 30%;BORDER-BOTTOM: black thin solid;"">Status</TD>" & vbLf)
            strBody.Append("</TR>" & vbLf)
          End If
        End If

        ' Only detail rows whose RecordType is 210 are listed. RowFilter is set on the DetailData
        ' view itself.
        objDataView = DetailData
        objDataView.RowFilter = "RecordType = 210"
        ' Each booking row replaces the header row held in objDataRowView.
        For Each objDataRowView In objDataView

          If intEmailFormat = ConfirmationEmailFormat.Summary Then
            If Variables.TELLERAUser.EmailFormat = EmailFormat.PlainText Then
              If blnSuppressLocation Then
                If objDataRowView("MultipleTimeZones") Then
                  ' Fixed-width line. The date is padded to 15 characters, start and end are
                  ' right-aligned in 10 each, then 2 spaces, and TZ is padded to 6. Example: a
                  ' 7-character time "9:00 AM" gets 3 leading spaces. A value longer than its
                  ' width makes Space throw, and the Catch handles it.
                  strExtraEmailMessage = Format(objDataRowView("BookingDate"), Variables.TELLERAUser.FormatDateShortPlusDay) & Space(15 - Format(objDataRowView("BookingDate"), Variables.TELLERAUser.FormatDateShortPlusDay).Length) & Space(10 - Format(objDataRowView("TimeEventStart"), Variables.TELLERAUser.FormatTime).Length) & Format(objDataRowView("TimeEventStart"), Variables.TELLERAUser.FormatTime) & Space(10 - Format(objDataRowView("TimeEventEnd"), Variables.TELLERAUser.FormatTime).Length) & Format(objDataRowView("TimeEventEnd"), Variables.TELLERAUser.FormatTime) & Space(2) & Nz(objDataRowView("TimeZone"), String.Empty) & Space(6 - Nz(objDataRowView("TimeZone"), String.Empty).ToString.Length) & objDataRowView("Status") & vbNewLine
                Else
                  strExtraEmailMessage = Format(objDataRowView("BookingDate"), Variables.TELLERAUser.FormatDateShortPlusDay) & Space(15 - Format(objDataRowView("BookingDate"), Variables.TELLERAUser.FormatDateShortPlusDay).Length) & Space(10 - Format(objDataRowView("TimeEventStart"), Variables.TELLERAUser.FormatTime).Length) & Format(objDataRowView("TimeEventStart"), Variables.TELLERAUser.FormatTime) & Space(10 - Format(objDataRowView("TimeEventEnd"), Variables.TELLERAUser.FormatTime).Length) & Format(objDataRowView("TimeEventEnd"), Variables.TELLERAUser.FormatTime) & Space(2) & objDataRowView("Status") & vbNewLine
                End If
              Else
                Dim strBuildingCode As String
                ' A setting of 0 shows the building code; any other value shows the building
                ' description.
                If Variables.TELLERASettings.ConfirmationSummaryRoomDescriptionFormat = 0 Then
                  strBuildingCode = objDataRowView("BuildingCode")

                Else
                  strBuildingCode = objDataRowView("BuildingDescription")
                End If
                If objDataRowView("MultipleTimeZones") Then
                  ' The location is Trim(building & " " & room), cut to intMaxRoomLength and then
                  ' padded. Example: width 12 with "MAIN" and "101" gives "MAIN 101" followed by 4
                  ' spaces. An empty building leaves just the room, because Trim drops the leading
                  ' space.
                  strExtraEmailMessage = Format(objDataRowView("BookingDate"), Variables.TELLERAUser.FormatDateShortPlusDay) & Space(15 - Format(objDataRowView("BookingDate"), Variables.TELLERAUser.FormatDateShortPlusDay).Length) & Space(10 - Format(objDataRowView("TimeEventStart"), Variables.TELLERAUser.FormatTime).Length) & Format(objDataRowView("TimeEventStart"), Variables.TELLERAUser.FormatTime) & Space(10 - Format(objDataRowView("TimeEventEnd"), Variables.TELLERAUser.FormatTime).Length) & Format(objDataRowView("TimeEventEnd"), Variables.TELLERAUser.FormatTime) & Space(2) & Nz(objDataRowView("TimeZone"), String.Empty) & Space(6 - Nz(objDataRowView("TimeZone"), String.Empty).ToString.Length) & Mid(Trim(strBuildingCode & CStr(" ") & objDataRowView("Room")), 1, intMaxRoomLength) & Space(intMaxRoomLength - Mid(Trim(strBuildingCode & CStr(" ") & objDataRowView("Room")), 1, intMaxRoomLength).Length) & objDataRowView("Status") & vbNewLine
                Else
                  strExtraEmailMessage = Format(objDataRowView("BookingDate"), Variables.TELLERAUser.FormatDateShortPlusDay) & Space(15 - Format(objDataRowView("BookingDate"), Variables.TELLERAUser.FormatDateShortPlusDay).Length) & Space(10 - Format(objDataRowView("TimeEventStart"), Variables.TELLERAUser.FormatTime).Length) & Format(objDataRowView("TimeEventStart"), Variables.TELLERAUser.FormatTime) & Space(10 - Format(objDataRowView("TimeEventEnd"), Variables.TELLERAUser.FormatTime).Length) & Format(objDataRowView("TimeEventEnd"), Variables.TELLERAUser.FormatTime) & Space(2) & Mid(Trim(strBuildingCode & CStr(" ") & objDataRowView("Room")), 1, intMaxRoomLength) & Space(intMaxRoomLength - Mid(Trim(strBuildingCode & CStr(" ") & objDataRowView("Room")), 1, intMaxRoomLength).Length) & objDataRowView("Status") & vbNewLine
                End If
              End If
              ' The row is appended as soon as it is built, so bookings appear in the view's row
              ' order.
              strBody.Append(strExtraEmailMessage)
            Else
              'MUST ALSO MODIFY FOR OTHER EMAIL BODY AREAS
              'Band One
              strBody.Append("<TR>" & vbLf)
              ' One table row per booking. Its cells follow the header cells: date, start, end,
              ' optional TZ, building and room unless location is suppressed, then status.
              strBody.Append("<TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 10%;"">" & Format(objDataRowView("BookingDate"), Variables.TELLERAUser.FormatDateShortPlusDay) & "</TD>" & vbLf)
              strBody.Append("<TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: right;width: 8%;"">" & Format(objDataRowView("TimeEventStart"), Variables.TELLERAUser.FormatTime) & "</TD>" & vbLf)
              strBody.Append("<TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: right;width: 8%;"">" & Format(objDataRowView("TimeEventEnd"), Variables.TELLERAUser.FormatTime) & "</TD>" & vbLf)
              If objDataRowView("MultipleTimeZones") Then
                strBody.Append("<TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 4%;"">" & Nz(objDataRowView("TimeZone"), String.Empty) & "</TD>" & vbLf)
              End If
              If Not blnSuppressLocation Then
                Dim strBuildingCode As String
                If Variables.TELLERASettings.ConfirmationSummaryRoomDescriptionFormat = 0 Then
                  strBuildingCode = objDataRowView("BuildingCode")
                Else
                  strBuildingCode = objDataRowView("BuildingDescription")
                End If
                'Deal with the Confirmation Summary Columns here.
                strBody.Append("<TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 10%;"">" & strBuildingCode & "</TD>" & vbLf)
                ' Building and room get separate cells here, unlike the plain-text layout, which
                ' joins them into one padded field.
                strBody.Append("<TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 10%;"">" & objDataRowView("Room") & "</TD>" & vbLf)
              End If
              strBody.Append("<TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 30%;"">" & objDataRowView("Status") & "</TD>" & vbLf)
              strBody.Append("</TR>" & vbLf)
            End If
          ElseIf intEmailFormat = ConfirmationEmailFormat.MobileFriendly Then
            ' MobileFriendly writes labelled lines per booking instead of columns, with a blank
            ' line after each status to separate the bookings.
            If Variables.TELLERAUser.EmailFormat = EmailFormat.PlainText Then
              strBody.Append("Date: " & Format(objDataRowView("BookingDate"), Variables.TELLERAUser.FormatDateShortPlusDay) & vbNewLine)
              strBody.Append("Start: " & Format(objDataRowView("TimeEventStart"), Variables.TELLERAUser.FormatTime) & vbNewLine)
              strBody.Append("End: " & Format(objDataRowView("TimeEventEnd"), Variables.TELLERAUser.FormatTime) & vbNewLine)
              If objDataRowView("MultipleTimeZones") Then
                strBody.Append("TZ: " & Nz(objDataRowView("TimeZone"), String.Empty) & vbNewLine)
              End If
              If Not blnSuppressLocation Then
                Dim strBuildingCode As String
                If Variables.TELLERASettings.ConfirmationSummaryRoomDescriptionFormat = 0 Then
                  strBuildingCode = objDataRowView("BuildingCode")
                Else
                  strBuildingCode = objDataRowView("BuildingDescription")
                End If
                ' Building and room are joined with a single space and not trimmed, so an empty
                ' building leaves a leading space after the label.
                strBody.Append(Variables.TELLERASettings.RoomTitleSingular & ": " & strBuildingCode & " " & objDataRowView("Room") & vbNewLine)
              End If
              strBody.Append("Status: " & objDataRowView("Status") & vbNewLine & vbNewLine)
            Else
              strBody.Append("<DIV style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;"">Date: " & Format(objDataRowView("BookingDate"), Variables.TELLERAUser.FormatDateShortPlusDay) & "</DIV>")
              strBody.Append("<DIV style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;"">Start: " & Format(objDataRowView("TimeEventStart"), Variables.TELLERAUser.FormatTime) & "</DIV>")
              strBody.Append("<DIV style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;"">End: " & Format(objDataRowView("TimeEventEnd"), Variables.TELLERAUser.FormatTime) & "</DIV>")
              If objDataRowView("MultipleTimeZones") Then
                strBody.Append("<DIV style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;"">TZ: " & Nz(objDataRowView("TimeZone"), String.Empty) & "</DIV>")
              End If
              If Not blnSuppressLocation Then
                Dim strBuildingCode As String
                If Variables.TELLERASettings.ConfirmationSummaryRoomDescriptionFormat = 0 Then
                  strBuildingCode = objDataRowView("BuildingCode")
                Else
                  strBuildingCode = objDataRowView("BuildingDescription")
                End If
                strBody.Append("<DIV style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;"">" & Variables.TELLERASettings.RoomTitleSingular & ": " & strBuildingCode & " " & objDataRowView("Room") & "</DIV>")
              End If
              ' A trailing <BR/> separates the bookings in the HTML version.
              strBody.Append("<DIV style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;"">Status: " & objDataRowView("Status") & "</DIV><BR/>")
            End If
          End If
        Next

        ' Closes the table opened before the loop; plain text has no closing markup.
        If intEmailFormat = ConfirmationEmailFormat.Summary Then
          If Variables.TELLERAUser.EmailFormat = EmailFormat.PlainText Then
            'Do Nothing
          Else
            strBody.Append("</TBODY>" & vbLf)
            strBody.Append("</TABLE>" & vbLf)
          End If
        End If

        ' A footer ID of 0 means no footer. Plain text puts one newline before the footer, whereas
        ' the None format below puts two.
        If intEmailFooterMessage <> 0 Then
          objMessage.Load(intEmailFooterMessage)
          If Variables.TELLERAUser.EmailFormat = EmailFormat.PlainText Then
            strBody.Append(vbNewLine & objMessage.Message)
          Else
            If blnShowDisplayMessagesAsHTML AndAlso objMessage.HTMLMessage <> String.Empty Then
              strBody.Append("<BR><DIV>" & objMessage.HTMLMessage & "</DIV>")
            Else
              strBody.Append("<BR><DIV style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;"">" & objMessage.Message.Replace(vbNewLine, "<BR>") & "</DIV>")
            End If
          End If
        End If
      ElseIf intEmailFormat = ConfirmationEmailFormat.None Then

        ' None format: only the optional header and footer messages make up the body, with no
        ' reservation details.
        If Variables.TELLERAUser.EmailFormat = EmailFormat.PlainText Then

          If intEmailHeaderMessage <> 0 Then
            objMessage.Load(intEmailHeaderMessage)
            strBody.Append(objMessage.Message & vbNewLine & vbNewLine)
          End If

          If intEmailFooterMessage <> 0 Then
            objMessage.Load(intEmailFooterMessage)
            strBody.Append(vbNewLine & vbNewLine & objMessage.Message)
          End If
        Else
          'Band One
          If intEmailHeaderMessage <> 0 Then
            ' Same HTML choice as for the header above: the stored HTML version when enabled and
            ' present, otherwise the plain message with <BR> line breaks.
            objMessage.Load(intEmailHeaderMessage)
            If blnShowDisplayMessagesAsHTML AndAlso objMessage.HTMLMessage <> String.Empty Then
              strBody.Append("<DIV>" & objMessage.HTMLMessage & "</DIV><BR>")
            Else
              strBody.Append("<DIV style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;"">" & objMessage.Message.Replace(vbNewLine, "<BR>") & "</DIV><BR>")
            End If
          End If

          If intEmailFooterMessage <> 0 Then
            objMessage.Load(intEmailFooterMessage)
            If blnShowDisplayMessagesAsHTML AndAlso objMessage.HTMLMessage <> String.Empty Then
              strBody.Append("<BR><DIV>" & objMessage.HTMLMessage & "</DIV>")
            Else
              strBody.Append("<BR><DIV style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;"">" & objMessage.Message.Replace(vbNewLine, "<BR>") & "</DIV>")
            End If
          End If
        End If

      End If

      ' frmEmail route ends here. The body is handed to the form, which opens non-modally inside
      ' the base MDI window, and the jump skips the Outlook block.
      If Not Variables.TELLERAUser.UseOutlook Then
        If Variables.TELLERAUser.UseLotusNotes OrElse Variables.TELLERAUser.SMTPServer <> String.Empty Then
          ' The body text is set after all attachments and fields, so the form receives the
          ' finished content.
          objEmailer.EmailBodyText = strBody.ToString
          objEmailer.MdiParent = DataAccessComponent.BaseForm
          objEmailer.Show()
          GoTo PostOutlook
        End If
      End If

      If Variables.TELLERAUser.UseOutlook Then

        ' Outlook route: the message is filled and sent immediately, without an editing window
        ' from this application.
        Dim objOutlookMessage As OutlookMessage = New TELLERA.Outlook.Message
        Dim strBuildEmailTo As String = String.Empty
        Dim strBuildEmailCC As String = String.Empty
        Dim objEmailAddresses As List(Of String) = New List(Of String)

        ' The contact is added whenever its flag is set, even if its address is empty. The other
        ' addresses are added only when non-empty and joined with ";".
        If blnEmailToContact Then
          strBuildEmailTo = strContactEmailAddress
          objEmailAddresses.Add(strContactEmailAddress)
        End If
        If blnEmailToAltContact Then
          If strAltContactEmailAddress <> String.Empty Then
            ' An empty To string means this is the first address, so no separator is added.
            If String.Compare(strBuildEmailTo, String.Empty) = 0 Then
              strBuildEmailTo = strAltContactEmailAddress
            Else
              'Make sure the email address has not already been added.
              'Can happen when emailing both to and cc to the same address
              'such as having the group checked for both to and a CC.
              If objEmailAddresses.Contains(strAltContactEmailAddress) Then
              Else
                strBuildEmailTo = strBuildEmailTo & ";" & strAltContactEmailAddress
              End If
            End If
            'Make sure the email address has not already been added.
            If Not objEmailAddresses.Contains(strAltContactEmailAddress) Then
              objEmailAddresses.Add(strAltContactEmailAddress)
            End If
          End If
        End If
        If blnEmailToGroup Then
          If strGroupEmailAddress <> String.Empty Then
            If String.Compare(strBuildEmailTo, String.Empty) = 0 Then
              strBuildEmailTo = strGroupEmailAddress
            Else
              'Make sure the email address has not already been added.
              'Can happen when emailing both to and cc to the same address
              'such as having the group checked for both to and a CC.
              If objEmailAddresses.Contains(strGroupEmailAddress) Then
              Else
                strBuildEmailTo = strBuildEmailTo & ";" & strGroupEmailAddress
              End If
            End If
            'Make sure the email address has not already been added.
            If Not objEmailAddresses.Contains(strGroupEmailAddress) Then
              objEmailAddresses.Add(strGroupEmailAddress)
            End If
          End If
        End If
        If blnEmailToWebUser Then
          If strWebUserEmailAddress <> String.Empty Then
            If String.Compare(strBuildEmailTo, String.Empty) = 0 Then
              strBuildEmailTo = strWebUserEmailAddress
            Else
              'Make sure the email address has not already been added.
              'Can happen when emailing both to and cc to the same address
              'such as having the group checked for both to and a CC.
              If objEmailAddresses.Contains(strWebUserEmailAddress) Then
              Else
                strBuildEmailTo = strBuildEmailTo & ";" & strWebUserEmailAddress
              End If
            End If
            'Make sure the email address has not already been added.
            If Not objEmailAddresses.Contains(strWebUserEmailAddress) Then
              objEmailAddresses.Add(strWebUserEmailAddress)
            End If
          End If
        End If

        ' Clearing the list here means duplicates are removed within To and within CC separately,
        ' so an address can appear in both.
        objEmailAddresses.Clear()

        If blnEmailCCContact Then
          ' As with To, a flagged contact becomes the first CC entry even when its address is
          ' empty.
          strBuildEmailCC = strContactEmailAddress
          objEmailAddresses.Add(strContactEmailAddress)
        End If
        If blnEmailCCAltContact Then
          If strAltContactEmailAddress <> String.Empty Then
            If String.Compare(strBuildEmailCC, String.Empty) = 0 Then
              strBuildEmailCC = strAltContactEmailAddress
            Else
              'Make sure the email address has not already been added.
              'Can happen when emailing both to and cc to the same address
              'such as having the group checked for both to and a CC.
              If objEmailAddresses.Contains(strAltContactEmailAddress) Then
              Else
                strBuildEmailCC = strBuildEmailCC & ";" & strAltContactEmailAddress
              End If
            End If
            'Make sure the email address has not already been added.
            If Not objEmailAddresses.Contains(strAltContactEmailAddress) Then
              objEmailAddresses.Add(strAltContactEmailAddress)
            End If
          End If
        End If

        If blnEmailCCGroup Then
          If strGroupEmailAddress <> String.Empty Then
            If String.Compare(strBuildEmailCC, String.Empty) = 0 Then
              strBuildEmailCC = strGroupEmailAddress
            Else
              'Make sure the email address has not already been added.
              'Can happen when emailing both to and cc to the same address
              'such as having the group checked for both to and a CC.
              If objEmailAddresses.Contains(strGroupEmailAddress) Then
              Else
                strBuildEmailCC = strBuildEmailCC & ";" & strGroupEmailAddress
              End If
            End If
            'Make sure the email address has not already been added.
            If Not objEmailAddresses.Contains(strGroupEmailAddress) Then
              objEmailAddresses.Add(strGroupEmailAddress)
            End If
          End If
        End If

        If blnEmailCCWebUser Then
          If strWebUserEmailAddress <> String.Empty Then
            If String.Compare(strBuildEmailCC, String.Empty) = 0 Then
              strBuildEmailCC = strWebUserEmailAddress
            Else
              'Make sure the email address has not already been added.
              'Can happen when emailing both to and cc to the same address
              'such as having the group checked for both to and a CC.
              If objEmailAddresses.Contains(strWebUserEmailAddress) Then
              Else
                strBuildEmailCC = strBuildEmailCC & ";" & strWebUserEmailAddress
              End If
            End If
            'Make sure the email address has not already been added.
            If Not objEmailAddresses.Contains(strWebUserEmailAddress) Then
              objEmailAddresses.Add(strWebUserEmailAddress)
            End If
          End If
        End If

        ' Both recipient strings are ";"-separated lists built above and may be empty if no flag
        ' was set or every flagged address was blank.
        objOutlookMessage.EmailTo = strBuildEmailTo
        objOutlookMessage.EmailCC = strBuildEmailCC
        ' The Outlook signature setting is applied only when the user is not forced to use the
        ' department address.
        If Not Variables.TELLERAUser.AlwaysUseDepartmentEmailAddress Then
          objOutlookMessage.EmailSignature = Variables.TELLERAUser.UseOutlookEmailSignature
        End If
        objOutlookMessage.Subject = strEmailSubjectLine
        objOutlookMessage.Body = strBody.ToString
        ' HTML is switched off only for non-HTML users; otherwise the OutlookMessage's own setting
        ' is left unchanged.
        If Variables.TELLERAUser.EmailFormat <> EmailFormat.HTML Then objOutlookMessage.HTML = False
        ' Repeats the confirmation attachment logic of the frmEmail route: a DevExpress PDF when
        ' HTML messages are on, otherwise the ActiveReports document.
        If blnAttachConfirmation Then
          If blnShowDisplayMessagesAsHTML Then
            If Me.Form IsNot Nothing Then
              ' As on the other route, these reassignments override the caller's pricing argument
              ' for the PDF.
              blnSuppressPricing = DirectCast(DirectCast(Me.Form, frmReportSetupConfirmation).chkSuppressPricing, CheckBox).Checked
              strConfirmationTitle = DirectCast(Me.Form, frmReportSetupConfirmation).txtConfirmationTitle.Text
            Else
              Me.Settings.RowFilter = "FieldName = 'SuppressPricing'"
              If Settings.Count <> 0 Then
                blnSuppressPricing = Settings(0)("FieldValue")
              End If
              Me.Settings.RowFilter = "FieldName = 'Title'"
              If Me.Settings.Count = 0 Then
                strConfirmationTitle = "Confirmation"
              Else
                strConfirmationTitle = Me.Settings(0)("FieldValue")
              End If
            End If
            'Setup report for RDL reports
            Dim objRpt As rptDXConfirmation = GetDXConfirmationReport(intReservationID, dvwHeader, dvwDepartment, dvwDetail, aintHeaderFields, blnSuppressPricing, strConfirmationTitle)
            'Create temp path for file
            Dim strFullPath As String = Variables.TELLERAUser.TempFilePath & RemoveFileNameSpecialCharacters(strConfirmationTitle) & IIf(blnAddReservationIdToFileName, "-" & intReservationID.ToString(), String.Empty) & ".pdf"
            'Delete File if exists
            If My.Computer.FileSystem.FileExists(strFullPath) Then My.Computer.FileSystem.DeleteFile(strFullPath)
            ' Writes the PDF to the path built above, replacing the file deleted just before.
            objRpt.ExportToPdf(strFullPath)
            objOutlookMessage.Attachments.Add(strFullPath)
          Else
            'Export the report to pdf so it can be included as an attachment.
            'strReportName is the name of the attachment and will be overwritten each time so
            'it will replace the previous one from the last emailing.
            Dim strFileName As String = Variables.TELLERAUser.TempFilePath & RemoveFileNameSpecialCharacters(rpt.ReportName) & IIf(blnAddReservationIdToFileName, "-" & intReservationID.ToString(), String.Empty) & ".pdf"
            ' ActiveReports' PdfExport writes the already-run report document to the temp path.
            pdfExport.Export(rpt.Document, strFileName)
            objOutlookMessage.Attachments.Add(strFileName)
          End If
        End If
        ' As on the frmEmail path, strConfirmationFile is attached whenever it is non-empty.
        If strConfirmationFile <> String.Empty Then
          objOutlookMessage.Attachments.Add(strConfirmationFile)
        End If
        ' Same rule as before: the ICS file is attached only when CreateICSFile reports success.
        If blnAttachICSFile Then
          If CreateICSFile(intReservationID) Then
            objOutlookMessage.Attachments.Add(Variables.TELLERAUser.TempFilePath & "Confirmation.ics")
          End If
        End If
        ' The attachment picker is again tied to an open setup form; runs without a form attach
        ' only the files gathered above.
        If Me.Form IsNot Nothing Then

          If DirectCast(Me.Form, frmReportSetupConfirmation).chkPromptForAttachments.Checked Then
            Dim dvwAttachments As DataView = List.ReservationAttachments(intReservationID)
            If dvwAttachments.Count > 0 Then
              Dim frmAttachments As New frmReservationAttachments
              frmAttachments.Attachments = dvwAttachments
              Dim att As Attachment
              Dim strFileName As String = String.Empty
              frmAttachments.ShowDialog(DirectCast(Me.Form, frmReportSetupConfirmation).MdiParent)
              For Each intID As Integer In frmAttachments.AttachmentIDs
                att = New Attachment
                att.Load(intID)
                strFileName = Variables.TELLERAUser.TempFilePath & att.FileName
                ' Selected attachments are written to the temp folder with overwrite, then queued
                ' for cleanup without adding duplicate paths.
                My.Computer.FileSystem.WriteAllBytes(strFileName, att.StoredFile, False)
                objOutlookMessage.Attachments.Add(strFileName)
                If Not Variables.TELLERAUser.TempFilesToBeDeleted.Contains(strFileName) Then Variables.TELLERAUser.TempFilesToBeDeleted.Add(strFileName)
              Next
              frmAttachments.Dispose()
              frmAttachments = Nothing

            End If
          End If

        End If

        ' Sends immediately; any failure raised here goes to the Catch below.
        objOutlookMessage.Send()

      End If

PostOutlook:

      ' Both routes reach this point, the frmEmail one by the GoTo above.
      objMessage = Nothing

    Catch ex As Exception
      ' Every failure in the method, including the "No data to print." exception, ends here, and
      ' nothing is returned to the caller.
      ErrorHandler(ex)
    End Try

  End Sub

#End Region

End Class
