' Opens the MDI shell's child windows and dialogs, and handles shutdown and email for the main
' frame. Most openers follow one of two patterns. Browse-style screens call GetForm and create and
' parent a new instance only when it returns Nothing. Editors and navigators always create a fresh
' MDI child. Modules loaded by name through reflection report a missing form type as needing an
' upgrade. DestroyGlobals closes child windows before saving and disposing the shared settings
' objects in Variables. The email paths choose a transport from the current user's Outlook, Lotus
' Notes and SMTP flags, with Variables.TELLERAUser as shared state.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.SystemAdministration
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Data.TELLERADataProvider.dtoSqlDto
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports TELLERA.Common.Constants
Imports DataDynamics.ActiveReports

Partial Public Class frmBase
    Inherits BaseForm

    ''' <summary>
    ''' Loads the attendance module by assembly name at run time, so this project needs no
    ''' compile-time reference to it, and shows its main form as an MDI child.
    ''' </summary>
    Private Sub OpenAttendanceTracker()
        Try
            ' Assembly.GetType returns Nothing when the named type is absent, and
            ' Activator.CreateInstance then throws ArgumentNullException, which the first Catch
            ' turns into the upgrade message. A missing assembly throws a different exception and
            ' goes to ErrorHandler instead.
            Dim frm As Form = Activator.CreateInstance(Assembly.Load("TELLERA.AttendanceTracker").GetType("TELLERA.AttendanceTracker.frmAttendanceTrackerMain"))
            frm.MdiParent = Me
            frm.Show()
        Catch ex As ArgumentNullException
            ' Reached only when the assembly loads but lacks the expected form type.
            MessageBox.Show("AttendanceTracker module is invalid and needs to be upgraded.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same reflective load as OpenAttendanceTracker, applied to the ESP activity module.
    ''' </summary>
    Private Sub OpenESPActivity()
        Try
            Dim frm As Form = Activator.CreateInstance(Assembly.Load("TELLERA.ESPActivity").GetType("TELLERA.ESPActivity.frmESPActivityMain"))
            frm.MdiParent = Me
            frm.Show()
        Catch ex As ArgumentNullException
            MessageBox.Show("ESP Activity module is invalid and needs to be upgraded.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' GetForm is handed a fresh instance and its result is checked for Nothing. A new form is
    ''' built and parented only in that case, so a form returned by GetForm keeps whatever MdiParent
    ''' it already has.
    ''' </summary>
    Private Sub OpenServiceManagement()
        Try
            Dim frm As Reservations.frmManageServices = GetForm(New Reservations.frmManageServices)
            If frm Is Nothing Then
                frm = New Reservations.frmManageServices
                frm.MdiParent = Me
            End If
            ' Show and Focus run on both branches, bringing an already-open form forward as well
            ' as showing a new one.
            frm.Show()
            frm.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub OpenManageTerms()

        Try
            Dim frm As Campus.frmTermBrowse = GetForm(New Campus.frmTermBrowse)
            If frm Is Nothing Then
                frm = New Campus.frmTermBrowse
                frm.MdiParent = Me
                ' ReportName is assigned only when the form is newly created, so a form returned
                ' by GetForm keeps its existing value, unlike OpenWebRequests, which sets it on
                ' every call.
                frm.ReportName = "rptTerms"
            End If
            frm.Show()
            frm.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the badge module for one service order detail, reflectively like
    ''' OpenAttendanceTracker, but passes the ID into the form before showing it.
    ''' </summary>
    Public Overrides Sub OpenTELLERABadge(ByVal intServiceOrderDetailID As Integer)

        Try
            Dim frm As Form = Activator.CreateInstance(Assembly.Load("TELLERA.Badge").GetType("TELLERA.Badge.frmBadgeMain"))
            ' Late-bound property set through CObj, since the form is typed only as Form. If the
            ' loaded type has no ServiceOrderDetailID member, the failure reaches ErrorHandler
            ' rather than the upgrade message.
            CObj(frm).ServiceOrderDetailID = intServiceOrderDetailID
            frm.MdiParent = Me
            frm.Show()
        Catch ex As ArgumentNullException
            MessageBox.Show("Badge module is invalid and needs to be upgraded.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ChangePassword()

        Try
            Dim frm As New frmChangePassword
            ' Modal dialog owned by this window. Forms shown with ShowDialog are not disposed when
            ' closed, hence the explicit Dispose.
            frm.ShowDialog(Me)
            frm.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shutdown sequence. It closes child windows, saves the user's session state and cached
    ''' settings, drops the database connection, then disposes and clears every shared settings
    ''' object. The Finally clears those globals even if closing or saving fails part-way.
    ''' </summary>
    Private Sub DestroyGlobals()

        Dim frmForm As Form
        Dim tsmiItem As ToolStripItem
        Dim frms As ArrayList

        Try
            ' Forms are first copied out of the Window menu into a separate list, so the closing
            ' loop below never enumerates the menu's item collection itself.
            frms = New ArrayList

            For Each tsmiItem In WindowMenu.DropDownItems
                ' Only WindowMenuItem entries carry a form; other items such as separators or
                ' commands are skipped, as are entries whose Form is Nothing.
                If TypeOf tsmiItem Is WindowMenuItem Then
                    If Not CType(tsmiItem, WindowMenuItem).Form Is Nothing Then
                        frms.Add(CType(tsmiItem, WindowMenuItem).Form)
                    End If
                End If
            Next

            ' WM_SETREDRAW with 0 stops this window repainting while each child is activated and
            ' closed, avoiding a redraw per form. The matching call with 1 below turns drawing
            ' back on.
            SendMessage(Handle, WM_SETREDRAW, 0, 0)
            For Each frmForm In frms
                ' Each form is activated and pending messages pumped before closing. Only
                ' GenericForm instances are closed here; other forms are activated but left open.
                frmForm.Activate()
                Application.DoEvents()
                If TypeOf frmForm Is GenericForm Then
                    ' Keeps pumping messages until the form reports StillInvalidating as False, so
                    ' Close is not issued while the form is still refreshing.
                    Do While (CType(frmForm, GenericForm).StillInvalidating)
                        Application.DoEvents()
                    Loop
                    frmForm.Close()

                End If

            Next
            SendMessage(Handle, WM_SETREDRAW, 1, 0)
            ' Invalidate(True) repaints this window and its children once drawing is re-enabled,
            ' since nothing was painted while redraw was off.
            Invalidate(True)

            If Not Variables.TELLERAUser Is Nothing Then
                ' The maximized state is recorded on the user before Logout, so it is part of what
                ' gets saved for the next session.
                Variables.TELLERAUser.OpenMDIMaximized = (WindowState = FormWindowState.Maximized)
                Variables.TELLERAUser.Logout()
            End If

            If Not Variables.TELLERAWindowSettings Is Nothing Then
                ' Window bounds are saved only in the normal state. Example: a window closed while
                ' maximized skips Save(Me) and keeps its last restored size, but SaveAll still
                ' runs for the other cached windows.
                If (Not WindowState = FormWindowState.Minimized) AndAlso (Not WindowState = FormWindowState.Maximized) Then
                    Variables.TELLERAWindowSettings.Save(Me)
                End If
                Variables.TELLERAWindowSettings.SaveAll()
            End If

            If Not Variables.TELLERAReportSetupDefaults Is Nothing Then
                Variables.TELLERAReportSetupDefaults.SaveAll()
            End If

            If Not Common.Controls.Variables.TELLERAGridSettings Is Nothing Then
                Common.Controls.Variables.TELLERAGridSettings.SaveAll()
            End If

            ' The connection is destroyed after all settings saves, since those saves come first
            ' in this sequence.
            Common.DataAccessComponent.DestroyConnection()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' Each global is disposed and then set to Nothing, so later code sees an absent object
            ' rather than a disposed one; the Nothing checks make a repeat run harmless.
            If Not Variables.TELLERAUser Is Nothing Then
                Variables.TELLERAUser.Dispose()
                Variables.TELLERAUser = Nothing
            End If
            If Not Variables.TELLERAWindowSettings Is Nothing Then
                Variables.TELLERAWindowSettings.Dispose()
                Variables.TELLERAWindowSettings = Nothing
            End If
            If Not Variables.TELLERAReportSetupDefaults Is Nothing Then
                Variables.TELLERAReportSetupDefaults.Dispose()
                Variables.TELLERAReportSetupDefaults = Nothing
            End If
            If Not Common.Controls.Variables.TELLERAGridSettings Is Nothing Then
                Common.Controls.Variables.TELLERAGridSettings.Dispose()
                Common.Controls.Variables.TELLERAGridSettings = Nothing
            End If

            If Not Common.Globals.Variables.TELLERASettings Is Nothing Then
                Variables.TELLERASettings.Dispose()
                Variables.TELLERASettings = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Convenience overload that takes the plain email path with no report setup.
    ''' </summary>
    Public Overrides Sub EmailReport(rpt As ActiveReport)
        EmailReport(rpt, Nothing)
    End Sub

    ''' <summary>
    ''' Sends a report by email. A Confirmation setup is emailed directly with options read from its
    ''' setup form. With no setup, the user's mail settings pick either the in-app email form (Lotus
    ''' Notes or SMTP) or an Outlook message with the report attached as PDF. A non-Confirmation
    ''' setup, or a user with none of these configured, results in nothing being sent.
    ''' </summary>
    Public Overrides Sub EmailReport(rpt As ActiveReport, ByVal objReportSetup As ReportSetup)

        Dim strTempFileName As String

        Dim objConfirmation As Reservations.Confirmation
        Try
            If Not objReportSetup Is Nothing Then
                ' A setup that is not a Confirmation falls through with no action and no message.
                If TypeOf objReportSetup Is Reservations.Confirmation Then
                    objConfirmation = objReportSetup
                    ' The setup's Form is cast to the confirmation setup form; recipients, format,
                    ' header and footer text, and the suppression flags all come from its
                    ' properties.
                    Dim frm As Reservations.frmReportSetupConfirmation = objReportSetup.Form
                    objConfirmation.EmailConfirmation(frm.ReservationID, True, rpt, frm.AttachICSFile, CType(frm.EmailFormat, ConfirmationEmailFormat), frm.EmailHeaderMessage, frm.SuppressPricing, frm.EmailFooterMessage, frm.SuppressLocation, frm.Title, _
                                                      frm.EmailToContact, frm.EmailToAltContact, frm.EmailToGroup, frm.EmailToWebUser, frm.EmailCCContact, frm.EmailCCAltContact, frm.EmailCCGroup, frm.EmailCCWebUser, frm.AddReservationIdToFileName, "")
                End If
            Else

                ' Lotus Notes or an SMTP server is checked before Outlook here. Example: a user
                ' with both UseOutlook and an SMTP server gets the in-app email form from this
                ' method, but an Outlook message from OpenEmail, which checks Outlook first.
                If Variables.TELLERAUser.UseLotusNotes OrElse Variables.TELLERAUser.SMTPServer <> String.Empty Then
                    ' SMTP sending needs a sender address; Lotus Notes does not, so the address
                    ' check applies only when Notes is off.
                    If Not Variables.TELLERAUser.UseLotusNotes AndAlso Variables.TELLERAUser.EmailAddress = String.Empty Then
                        ' The exception carries Variables.TELLERAException as its inner exception
                        ' and is caught below and passed to ErrorHandler.
                        Throw New Exception("You must have an email address in order to send email.", Variables.TELLERAException)
                    Else
                        Cursor = Cursors.WaitCursor
                        Dim frm As New Reservations.frmEmail(rpt)
                        ' Confirmation reports get extra setup. An invoice shows headers and
                        ' footers, and a non-empty stored address pre-fills the recipient.
                        If TypeOf rpt Is Reservations.rptConfirmation Then
                            If CType(rpt, Reservations.rptConfirmation).Invoice Then
                                frm.ShowHeadersFooters = True
                            End If
                        End If
                        If TypeOf rpt Is Reservations.rptConfirmation Then
                            If CType(rpt, Reservations.rptConfirmation).EmailAddress <> String.Empty Then
                                frm.EmailTo = CType(rpt, Reservations.rptConfirmation).EmailAddress
                            End If
                            ' The reservation ID and SaveReservationEmail are set for every
                            ' confirmation report, whether or not an address was pre-filled.
                            frm.ReservationID = CType(rpt, Reservations.rptConfirmation).ReservationID
                            frm.SaveReservationEmail = True
                        End If
                        ' The email form is non-modal, so this method returns while the user is
                        ' still composing.
                        frm.MdiParent = Me
                        frm.Show()
                    End If
                ElseIf Variables.TELLERAUser.UseOutlook Then
                    '08/15/2011 converted to PdfOutput from RtfOutput
                    strTempFileName = Variables.TELLERAUser.TempFilePath & RemoveFileNameSpecialCharacters(CObj(rpt).ReportName) & ".pdf"
                    ' The report's rendered document is written to a temp file named from the
                    ' report name plus ".pdf". No path separator is added, so TempFilePath is used
                    ' exactly as stored.
                    PdfExport.Export(rpt.Document, strTempFileName)
                    Dim objMessage As OutlookMessage = New Outlook.Message
                    If TypeOf rpt Is Reservations.rptConfirmation Then
                        If CType(rpt, Reservations.rptConfirmation).EmailAddress <> String.Empty Then
                            objMessage.EmailTo = CType(rpt, Reservations.rptConfirmation).EmailAddress
                        End If
                    End If
                    ' The Outlook signature flag is applied only when the user is not set to
                    ' always use the department address; otherwise the message's default is left
                    ' as is.
                    If Not Variables.TELLERAUser.AlwaysUseDepartmentEmailAddress Then
                        objMessage.EmailSignature = Variables.TELLERAUser.UseOutlookEmailSignature
                    End If
                    objMessage.Attachments.Add(strTempFileName)
                    objMessage.Send()
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' Restores the cursor on every path, including the early returns through the Catch.
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Calendar browser, reused through GetForm or created as a new MDI child, with the wait cursor
    ''' shown while it loads.
    ''' </summary>
    Private Sub OpenCalendar()

        Dim frmCalendar As Reservations.frmBrowseCalendar
        Try
            Cursor = Cursors.WaitCursor
            frmCalendar = GetForm(New Reservations.frmBrowseCalendar)
            If frmCalendar Is Nothing Then
                frmCalendar = New Reservations.frmBrowseCalendar
                frmCalendar.MdiParent = Me
            End If
            frmCalendar.Show()
            frmCalendar.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Public Overrides Sub OpenEmail()
        ' Delegates with no preset recipient.
        OpenEmail(String.Empty)
    End Sub

    ''' <summary>
    ''' Opens a blank email to strTo using the user's mail transport. Outlook takes priority over
    ''' Notes and SMTP here, the reverse of EmailReport.
    ''' </summary>
    Public Overrides Sub OpenEmail(ByVal strTo As String)

        Dim frmEmail As Reservations.frmEmail
        Dim objMessage As OutlookMessage

        Try
            ' Throws only for an SMTP-only user with no sender address. Example: with Outlook,
            ' Notes and SMTP all unset, no exception is raised and neither branch below runs, so
            ' nothing opens.
            If Not Variables.TELLERAUser.UseOutlook AndAlso Not Variables.TELLERAUser.UseLotusNotes AndAlso Variables.TELLERAUser.SMTPServer <> String.Empty AndAlso Variables.TELLERAUser.EmailAddress = String.Empty Then
                Throw New Exception("You must have an email address in order to send email.", Variables.TELLERAException)
            Else
                Cursor = Cursors.WaitCursor
                If Variables.TELLERAUser.UseOutlook Then
                    objMessage = New Outlook.Message
                    objMessage.EmailTo = strTo
                    If Not Variables.TELLERAUser.AlwaysUseDepartmentEmailAddress Then
                        objMessage.EmailSignature = Variables.TELLERAUser.UseOutlookEmailSignature
                    End If
                    ' The Outlook message is handed straight to Send; no in-app form is shown on
                    ' this path.
                    objMessage.Send()
                ElseIf Variables.TELLERAUser.UseLotusNotes OrElse Variables.TELLERAUser.SMTPServer <> String.Empty Then
                    frmEmail = New Reservations.frmEmail
                    frmEmail.EmailTo = strTo
                    frmEmail.MdiParent = Me
                    frmEmail.Show()
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Opens or reuses the web request browser.
    ''' </summary>
    Private Sub OpenWebRequests()

        Dim frm As Reservations.frmWebRequestBrowse
        Try
            Cursor = Cursors.WaitCursor
            frm = GetForm(New Reservations.frmWebRequestBrowse)
            If frm Is Nothing Then
                frm = New Reservations.frmWebRequestBrowse
                frm.MdiParent = Me
            End If
            ' ReportName is set on each call, including when GetForm returned an existing form.
            frm.ReportName = "rptWebRequests"
            frm.Show()
            frm.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Modal preferences dialog, disposed after it closes as in ChangePassword.
    ''' </summary>
    Private Sub OpenPreferences()

        Dim frm As frmPreferences
        Try
            Cursor = Cursors.WaitCursor
            frm = New frmPreferences
            frm.ShowDialog(Me)
            frm.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Decides whether the recovery console may open. A customer-level setting blocks it outright.
    ''' Otherwise an optional password prompt must be answered with the expected text. Cancel
    ''' returns False quietly, while a wrong password throws, so callers must handle the exception.
    ''' </summary>
    Public Overrides Function RecoveryAllowed(ByVal blnPromptForPassword As Boolean) As Boolean
        Dim frmRecoveryPassword As frmRecoveryPassword
        ' The blocking setting wins over blnPromptForPassword; the user is told why and no prompt
        ' appears.
        If Variables.TELLERASettings.DoNotAllowRecoveryConsole Then
            MessageBox.Show("TELLERA Recovery Console is not allowed for this customer.", "Recovery Console", MessageBoxButtons.OK, MessageBoxIcon.Information)
            RecoveryAllowed = False
        Else
            If blnPromptForPassword Then
                frmRecoveryPassword = New frmRecoveryPassword
                ' Only Cancel counts as declining; any other dialog result goes on to the password
                ' comparison.
                If frmRecoveryPassword.ShowDialog(Me) = Windows.Forms.DialogResult.Cancel Then
                    frmRecoveryPassword.Dispose()
                    frmRecoveryPassword = Nothing
                    RecoveryAllowed = False
                Else
                    If Not frmRecoveryPassword.Password = "RECOVERY_PASSWORD_PLACEHOLDER" Then
                        frmRecoveryPassword.Dispose()
                        frmRecoveryPassword = Nothing
                        ' This function has no Try block, so the exception reaches the caller;
                        ' OpenRecovery's Catch passes it to ErrorHandler.
                        Throw New Exception("Invalid password.", Variables.TELLERAException)
                    Else
                        frmRecoveryPassword.Dispose()
                        frmRecoveryPassword = Nothing
                        RecoveryAllowed = True
                    End If
                End If
            Else
                ' Without a prompt, access is granted as long as the customer setting does not
                ' block it.
                RecoveryAllowed = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Opens the recovery browser only after RecoveryAllowed passes; a False result exits before
    ''' the wait cursor is set.
    ''' </summary>
    Public Overrides Sub OpenRecovery(ByVal blnPromptForPassword As Boolean)

        Dim frmRecovery As frmRecoveryBrowse
        Try
            If Not RecoveryAllowed(blnPromptForPassword) Then Exit Sub
            Cursor = Cursors.WaitCursor
            frmRecovery = GetForm(New frmRecoveryBrowse)
            If frmRecovery Is Nothing Then
                frmRecovery = New frmRecoveryBrowse
                frmRecovery.MdiParent = Me
            End If
            frmRecovery.Show()
            frmRecovery.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Always creates a new booking form, so several can be open at once, unlike the GetForm-based
    ''' browsers.
    ''' </summary>
    Public Overrides Sub NewBook()
        Try
            Dim frmBook As Reservations.frmBook
            Me.Cursor = Cursors.WaitCursor
            frmBook = New Reservations.frmBook
            frmBook.MdiParent = Me
            frmBook.Show()
            frmBook.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Same always-new pattern as NewBook, for the academic booking form.
    ''' </summary>
    Public Overrides Sub NewAcademicBook()

        Try
            Dim frmBook As Campus.frmAcademicBook
            Me.Cursor = Cursors.WaitCursor
            frmBook = New Campus.frmAcademicBook
            frmBook.MdiParent = Me
            frmBook.Show()
            frmBook.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Single-instance academic browser, reused through GetForm like the other browse screens.
    ''' </summary>
    Public Overrides Sub NewAcademicBrowse()
        Try
            Dim frmBrowse As Campus.frmAcademicBrowse
            Me.Cursor = Cursors.WaitCursor
            frmBrowse = GetForm(New Campus.frmAcademicBrowse)
            If frmBrowse Is Nothing Then
                frmBrowse = New Campus.frmAcademicBrowse
                frmBrowse.MdiParent = Me
            End If
            frmBrowse.Show()
            frmBrowse.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Opens a new course navigator for the given course ID each time, without checking for an
    ''' existing one.
    ''' </summary>
    Public Overrides Sub NewCourseNavigator(ByVal intCourseID As Integer)
        Try
            Dim frmCourseNavigator As Campus.frmCourseNavigator
            Me.Cursor = Cursors.WaitCursor
            frmCourseNavigator = New Campus.frmCourseNavigator(intCourseID)
            frmCourseNavigator.MdiParent = Me
            frmCourseNavigator.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Sets Cursor.Current for the wait cursor, while the Finally resets Me.Cursor as the other
    ''' openers do.
    ''' </summary>
    Public Overrides Sub NewGroupBrowse()
        Try
            Dim frmGroupBrowse As Reservations.frmGroupBrowse
            Cursor.Current = Cursors.WaitCursor
            frmGroupBrowse = New Reservations.frmGroupBrowse
            frmGroupBrowse.MdiParent = Me
            frmGroupBrowse.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Opens a new group browser scoped to intGroupID; the form's constructor takes the ID.
    ''' </summary>
    Public Overrides Sub NewGroupBrowse(ByVal intGroupID As Integer)
        Try
            Dim frmGroupBrowse As Reservations.frmGroupBrowse
            Me.Cursor = Cursors.WaitCursor
            frmGroupBrowse = New Reservations.frmGroupBrowse(intGroupID)
            frmGroupBrowse.MdiParent = Me
            frmGroupBrowse.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Navigator overloads differ only in how many IDs they pass to the form's constructor:
    ''' reservation, then booking, then service order. Each call opens a separate window.
    ''' </summary>
    Public Overrides Sub NewNavigator(ByVal intReservationID As Integer)
        Try
            Dim frmNavigator As Reservations.frmNavigator
            Me.Cursor = Cursors.WaitCursor
            frmNavigator = New Reservations.frmNavigator(intReservationID)
            frmNavigator.MdiParent = Me
            frmNavigator.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Adds the booking ID so the navigator opens at a specific booking within the reservation.
    ''' </summary>
    Public Overrides Sub NewNavigator(ByVal intReservationID As Integer, ByVal intBookingID As Integer)
        Try
            Dim frmNavigator As Reservations.frmNavigator
            Me.Cursor = Cursors.WaitCursor
            frmNavigator = New Reservations.frmNavigator(intReservationID, intBookingID)
            frmNavigator.MdiParent = Me
            frmNavigator.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Adds the service order ID as a third level beneath the booking.
    ''' </summary>
    Public Overrides Sub NewNavigator(ByVal intReservationID As Integer, ByVal intBookingID As Integer, ByVal intServiceOrderID As Integer)
        Try
            Dim frmNavigator As Reservations.frmNavigator
            Me.Cursor = Cursors.WaitCursor
            frmNavigator = New Reservations.frmNavigator(intReservationID, intBookingID, intServiceOrderID)
            frmNavigator.MdiParent = Me
            frmNavigator.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Single-instance reservation-open form: reused through GetForm, otherwise created and
    ''' parented.
    ''' </summary>
    Public Overrides Sub NewReservationOpen()
        Try
            Dim frmReservation As Reservations.frmReservationOpen
            Me.Cursor = Cursors.WaitCursor
            frmReservation = GetForm(New Reservations.frmReservationOpen)
            If frmReservation Is Nothing Then
                frmReservation = New Reservations.frmReservationOpen
                frmReservation.MdiParent = Me
            End If
            frmReservation.Show()
            frmReservation.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Single-instance reservation browser, following the same GetForm reuse pattern as
    ''' NewReservationOpen.
    ''' </summary>
    Public Overrides Sub NewReservationBrowse()
        Try
            Dim frmBrowse As Reservations.frmBrowse
            Me.Cursor = Cursors.WaitCursor
            frmBrowse = GetForm(New Reservations.frmBrowse)
            If frmBrowse Is Nothing Then
                frmBrowse = New Reservations.frmBrowse
                frmBrowse.MdiParent = Me
            End If
            frmBrowse.Show()
            frmBrowse.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
