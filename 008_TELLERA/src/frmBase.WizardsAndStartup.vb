' Opens the main window's child forms and rebuilds the Configuration and Reports submenus from
' database lists. It also decides when the dashboard toolbar indicator lights, runs the startup
' sequence and opens the billing dialogs. Startup has a fixed order: set the title, build the
' menu, assign the dashboard check flags, call CheckDashboardItems(True), then evaluate the
' indicator and show frmMain. The two SetDashboardIndicator overloads share
' blnDashboardIndicatorOn and tmrDashboardIndicator, and the first call of the parameterless one
' takes a wider branch. Most handlers route exceptions to ErrorHandler, and many reset the cursor
' in Finally.
Imports TELLERA.ActiveReports.Reports
Imports TELLERA.Outlook
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Classes
Imports TELLERA.Common.Components
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Reporting
Imports TELLERA.Reservations
Imports TELLERA.Configuration
Imports TELLERA.Campus
Imports TELLERA.Billing
Imports TELLERA.SystemAdministration
Imports TELLERA.Common
Imports DevExpress.XtraReports.UI
Imports TELLERA.Common.Enums

Partial Public Class frmBase
    Inherits TELLERA.Common.BaseObjects.BaseForm

    ''' <summary>
    ''' The integer is cast straight to BrowseType with no range check, so an undefined value
    ''' reaches frmBrowse unchanged. Show is non-modal, so Finally restores the cursor as soon as
    ''' the form appears, not when it closes.
    ''' </summary>
    Public Overrides Sub NewReservationBrowse(ByVal intBrowseType As Integer)
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim frm As New Reservations.frmBrowse(Nothing, CType(intBrowseType, TELLERA.Common.Constants.BrowseType)) With {
                .MdiParent = Me
            }

            frm.Show()
            frm.Focus()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' All three NewWizard overloads open a non-modal reservation wizard as an MDI child of this
    ''' form; they differ only in the constructor arguments passed.
    ''' </summary>
    Public Overrides Sub NewWizard()
        Try
            Dim frm As Form

            Me.Cursor = Cursors.WaitCursor
            frm = New Reservations.frmReservationWizard With {
                .MdiParent = Me
            }
            frm.Show()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' The label is passed to the wizard constructor unchanged.
    ''' </summary>
    Public Overrides Sub NewWizard(ByVal lbl As BookEventLabel)
        Try
            Dim frm As Form

            Me.Cursor = Cursors.WaitCursor
            frm = New Reservations.frmReservationWizard(lbl) With {
                .MdiParent = Me
            }
            frm.Show()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Public Overrides Sub NewWizard(ByVal intGroupID As Integer, ByVal intContactID As Integer)
        Try
            Dim grp As Group
            Dim frm As Form

            Me.Cursor = Cursors.WaitCursor
            ' The group is loaded before the wizard is built. If Load throws, ErrorHandler runs
            ' and no wizard opens.
            grp = New Group
            grp.Load(intGroupID)

            frm = New Reservations.frmReservationWizard(grp, intContactID) With {
                .MdiParent = Me
            }
            frm.Show()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the user's security processes, then replaces every item under Configuration &gt;
    ''' Resources with one item per category row. Menus are found by their exact captions, ampersand
    ''' included, so renaming "&amp;Configuration" or "&amp;Resources" makes this rebuild nothing
    ''' silently. frmMain is still flagged for refresh in that case.
    ''' </summary>
    Public Overrides Sub ResetCategories()
        Dim collResources As DataView
        Dim drvResources As DataRowView
        Dim mnuResource As TELLERAMenuItem = New TELLERAMenuItem
        Dim mnuItem As ToolStripMenuItem
        Dim mnuItemDropDown As ToolStripMenuItem
        Dim mnuResources As ArrayList = New ArrayList

        collResources = List.Categories(True, True, True, False, False, False, False)

        ' The shared process list is cleared before it is refilled, so entries from an earlier
        ' call do not remain.
        gintProcesses.Clear()
        TELLERAUser.GetSecurityProcesses(gintProcesses)

        For Each mnuItem In mnuMain.Items
            If mnuItem.Text = "&Configuration" Then
                For Each mnuItemDropDown In mnuItem.DropDownItems
                    If mnuItemDropDown.Text = "&Resources" Then

                        ' Every item under Resources must be an TELLERAMenuItem, or this loop
                        ' throws an InvalidCastException. Items are copied to a separate list
                        ' first, because disposing a ToolStripItem removes it from its owner's
                        ' collection, which would break enumeration of DropDownItems.
                        For Each mnuResource In mnuItemDropDown.DropDownItems
                            mnuResources.Add(mnuResource)
                        Next

                        For Each mnuResource In mnuResources
                            mnuResource.Dispose()
                        Next

                        'create a menu item for every resource type
                        For Each drvResources In collResources
                            ' Each row's Description becomes the caption and its ID is passed with
                            ' the item. Two rows with the same description give two items with the
                            ' same caption.
                            AddProcessMenuItem(False, CStr(drvResources("Description")), "frmResourceBrowse", "rptResources", "Configuration", True, CInt(drvResources("ID")), Nothing, mnuItemDropDown)
                        Next

                        ' This leaves the loop over submenus after the first "&Resources" match.
                        ' The outer Exit For below runs only after the "&Configuration" menu has
                        ' been handled.
                        Exit For
                    End If
                Next
                Exit For
            End If
        Next

        ' GetForm is given a new frmMain instance. When it returns a form, that form is cast to
        ' frmMain and its RefreshOnActivate is set; when it returns Nothing, the flag is skipped.
        Dim frm As Form = GetForm(New frmMain)
        If frm IsNot Nothing Then
            CType(frm, frmMain).RefreshOnActivate = True
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds Reports &gt; Queries from the queries listed for the current user ID. A flag for
    ''' whether the Advancement license key is present is passed along with the ID. As in
    ''' ResetCategories, each item is read as a TELLERAMenuItem, and the menus are matched by
    ''' caption.
    ''' </summary>
    Public Overrides Sub ResetQueries()
        Dim collQueries As DataView
        Dim drvQueries As DataRowView
        Dim mnuQuery As TELLERAMenuItem = New TELLERAMenuItem
        Dim mnuItem As ToolStripMenuItem
        Dim mnuItemDropDown As ToolStripMenuItem
        Dim mnuQueries As ArrayList = New ArrayList
        collQueries = List.Queries(TELLERAUser.ID, TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Advancement))

        For Each mnuItem In mnuMain.Items
            If mnuItem.Text = "&Reports" Then
                For Each mnuItemDropDown In mnuItem.DropDownItems
                    If mnuItemDropDown.Text = "&Queries" Then

                        For Each mnuQuery In mnuItemDropDown.DropDownItems
                            ' Items that open frmDataExtractionBrowse are kept. Every other item
                            ' is disposed and replaced by the rows from collQueries.
                            If mnuQuery.Form <> "frmDataExtractionBrowse" Then
                                mnuQueries.Add(mnuQuery)
                            End If
                        Next

                        For Each mnuQuery In mnuQueries
                            mnuQuery.Dispose()
                        Next

                        'create a menu item for every Query type
                        For Each drvQueries In collQueries
                            ' The new items open frmDataExtractionView with the query's ID and
                            ' have no report name.
                            AddProcessMenuItem(False, CStr(drvQueries("Description")), "frmDataExtractionView", String.Empty, "Reservations", True, CInt(drvQueries("ID")), Nothing, mnuItemDropDown)
                        Next

                        Exit For
                    End If
                Next
                Exit For
            End If
        Next

        Dim frm As Form = GetForm(New frmMain)
        If frm IsNot Nothing Then
            CType(frm, frmMain).RefreshOnActivate = True
        End If
    End Sub

    ''' <summary>
    ''' The confirmation box appears only if the reset call returns without throwing.
    ''' </summary>
    Private Sub ResetWindowCoordinates()
        Try
            Me.Cursor = Cursors.WaitCursor
            TELLERAWindowSettings.ResetWindowCoordinates()
            MessageBox.Show("Window coordinates successfully reset.", "Window Coordinates", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Like ResetWindowCoordinates, the confirmation box appears only when ResetGrids does not
    ''' throw.
    ''' </summary>
    Private Sub ResetColumnSettings()
        Try
            Me.Cursor = Cursors.WaitCursor
            TELLERAGridSettings.ResetGrids()
            MessageBox.Show("Column settings successfully reset.", "Column Settings", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' blnEventKeyGenerated is a Static local, so it keeps its value between calls on this form.
    ''' The first call lights the indicator if any of eight dashboard categories has items and is
    ''' not set to NoDisplay. Later calls consider only five categories, and only those whose
    ''' display type is DisplayOnlyOnReminder. The flag is set before the evaluation, so a first
    ''' call that throws still sends every later call to the narrower branch.
    ''' </summary>
    Public Overrides Sub SetDashboardIndicator()
        Static blnEventKeyGenerated As Boolean
        Try
            If Not blnEventKeyGenerated Then
                blnEventKeyGenerated = True
                ' AndAlso short-circuits each group, so an Exist property is read only if the
                ' checks before it pass. For example, with RemindersDisplayType set to NoDisplay,
                ' RemindersExist is never evaluated and the reminders group is False.
                SetDashboardIndicator((TELLERAUser.NotificationRulesExist AndAlso TELLERAUser.NotificationsDisplayType <> Constants.DashboardDisplayType.NoDisplay AndAlso DataAccessComponent.NotificationsExist) _
                                    OrElse (TELLERASettings.LicenseKeys.Contains(4) AndAlso TELLERAUser.SecurityAccess(Constants.SecurityProcess.CourseUpdates) AndAlso TELLERAUser.CourseUpdatesDisplayType <> Constants.DashboardDisplayType.NoDisplay AndAlso DataAccessComponent.CourseUpdatesExist) _
                                    OrElse (TELLERAUser.RemindersDisplayType <> Constants.DashboardDisplayType.NoDisplay AndAlso DataAccessComponent.RemindersExist AndAlso TELLERAUser.SecurityAccess(Constants.SecurityProcess.[AccessReminders])) _
                                    OrElse (TELLERAUser.WebReservationsDisplayType <> Constants.DashboardDisplayType.NoDisplay AndAlso DataAccessComponent.WebReservationsExist AndAlso TELLERAUser.SecurityAccess(Constants.SecurityProcess.[WebReservations])) _
                                    OrElse (TELLERAUser.WebRequestsDisplayType <> Constants.DashboardDisplayType.NoDisplay AndAlso DataAccessComponent.WebRequestsExist AndAlso TELLERAUser.SecurityAccess(Constants.SecurityProcess.[WebReservations])) _
                                    OrElse (TELLERAUser.WaitListDisplayType <> Constants.DashboardDisplayType.NoDisplay AndAlso DataAccessComponent.WaitListExist AndAlso TELLERAUser.SecurityAccess(Constants.SecurityProcess.[WaitListReport])) _
                                    OrElse (TELLERAUser.ReconfirmDatesDisplayType <> Constants.DashboardDisplayType.NoDisplay AndAlso DataAccessComponent.ReconfirmDatesExist AndAlso TELLERAUser.SecurityAccess(Constants.SecurityProcess.RecurringReservations)) _
                                    OrElse (TELLERAUser.BuildingHoursExceptionsDisplayType <> Constants.DashboardDisplayType.NoDisplay AndAlso DataAccessComponent.BuildingHoursExceptionsExist AndAlso TELLERAUser.SecurityAccess(Constants.SecurityProcess.[BuildingHoursExceptions])))
            Else
                ' Wait list, reconfirm dates and building hours exceptions are not part of this
                ' branch, so after the first call they never light the indicator from here.
                SetDashboardIndicator((TELLERAUser.NotificationRulesExist AndAlso TELLERAUser.NotificationsDisplayType = Constants.DashboardDisplayType.DisplayOnlyOnReminder AndAlso DataAccessComponent.NotificationsExist) _
                                    OrElse (TELLERASettings.LicenseKeys.Contains(4) AndAlso TELLERAUser.SecurityAccess(Constants.SecurityProcess.CourseUpdates) AndAlso TELLERAUser.CourseUpdatesDisplayType = Constants.DashboardDisplayType.DisplayOnlyOnReminder AndAlso DataAccessComponent.CourseUpdatesExist) _
                                    OrElse (TELLERAUser.RemindersDisplayType = Constants.DashboardDisplayType.DisplayOnlyOnReminder AndAlso DataAccessComponent.RemindersExist AndAlso TELLERAUser.SecurityAccess(Constants.SecurityProcess.[AccessReminders])) _
                                    OrElse (TELLERAUser.WebReservationsDisplayType = Constants.DashboardDisplayType.DisplayOnlyOnReminder AndAlso DataAccessComponent.WebReservationsExist AndAlso TELLERAUser.SecurityAccess(Constants.SecurityProcess.[WebReservations])) _
                                    OrElse (TELLERAUser.WebRequestsDisplayType = Constants.DashboardDisplayType.DisplayOnlyOnReminder AndAlso DataAccessComponent.WebRequestsExist AndAlso TELLERAUser.SecurityAccess(Constants.SecurityProcess.[WebReservations])))
            End If


        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' False switches the indicator off at once and sets the Off image on the button for the user's
    ''' toolbar icon size; only that one button's image changes. True changes no image here. It only
    ''' enables tmrDashboardIndicator, and only while blnDashboardIndicatorOn is False; this method
    ''' never sets that field to True.
    ''' </summary>
    Public Overrides Sub SetDashboardIndicator(ByVal blnActivate As Boolean)
        Try
            If blnActivate = False Then
                blnDashboardIndicatorOn = False
                If TELLERAUser.ShowSmallIconsOnToolbar Then
                    tbnDashboard16.Image = My.Resources.DashboardOff16
                Else
                    tbnDashboard32.Image = My.Resources.DashboardOff32
                End If
            Else
                'dont redisplay again if reminders hasnt been closed.
                If blnDashboardIndicatorOn = False Then
                    tmrDashboardIndicator.Enabled = True
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub ShowAbout()
        Dim frm As frmAbout

        Try
            Me.Cursor = Cursors.WaitCursor

            ' The About form is shown modally and disposed afterwards. If ShowDialog throws,
            ' Dispose is skipped and the error goes to ErrorHandler.
            frm = New frmAbout
            frm.ShowDialog(Me)
            frm.Dispose()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub ShowHelp()
        Try
            ' HelpNamespace is assigned near the end of Startup, so this depends on Startup having
            ' reached that point.
            Process.Start(hlpHelpProvider.HelpNamespace)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ShowKnowledgeBase()
        Try
            ' The knowledge base address is built from the data access component's product value
            ' and opened with the shell's default handler.
            Process.Start(TELLERASettings.GenerateKnowledgeBaseLink(DataAccessComponent.TELLERAProduct))
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the window title and builds the menu. Assigns the dashboard check flags, then restores
    ''' the window position, shows frmMain and may open the dashboard. The order matters: the check
    ''' flags are assigned before CheckDashboardItems(True), and the first SetDashboardIndicator
    ''' call happens after it.
    ''' </summary>
    Private Sub Startup()
        Dim blnDatabaseParameter As Boolean
        Dim lstParameter As List(Of String)
        Dim strTitle As String

        Try
            Cursor.Current = Cursors.WaitCursor
            mnuChangeDatabase.Visible = DataAccessComponent.AllowChangeDatabase

            'Check if application was opened with parameters - If parameters exist then title it with the parameter values selected
            lstParameter = System.Environment.GetCommandLineArgs().ToList
            strTitle = String.Empty
            ' Arguments are read in order. With "/d=X" then "/n=Test", the title becomes the
            ' database name and is then overwritten by "Test". With "/n=Test" then "/d=X", the
            ' title stays "Test", because "/d=" fills the title only when it is empty.
            For Each Parameter As String In lstParameter
                If Parameter.StartsWith("/d=") Then
                    blnDatabaseParameter = True
                    If strTitle = String.Empty Then strTitle = DataAccessComponent.Database
                ElseIf Parameter.StartsWith("/n=") Then
                    ' Everything after the first "=" is used, so "/n=" alone gives an empty title,
                    ' which a later "/d=" argument would then fill with the database name.
                    strTitle = Parameter.Substring(Parameter.IndexOf("=") + 1)
                End If
            Next
            ' Without a "/d=" argument, the title is always the version form "TELLERA Software
            ' V<major>.<minor>", even when "/n=" was given.
            If blnDatabaseParameter = False Then
                strTitle = "TELLERA Software V" & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor
            End If
            ' When app facade use is on and the user has database connections defined, this
            ' replaces any title from the command line. UserServer and UserDatabase are used when
            ' a user server is set; otherwise the AppFacade server and database are used, joined
            ' by "|".
            If DataAccessComponent.UseAppFacadeUrl = True AndAlso HasDBConnectionsDefined(TELLERAUser.ID) = True Then
                If DataAccessComponent.UserServer <> String.Empty Then
                    strTitle = "TELLERA Software V" & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & " - " & DataAccessComponent.UserServer & "|" & DataAccessComponent.UserDatabase
                Else
                    strTitle = "TELLERA Software V" & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & " - " & DataAccessComponent.AppFacadeServer & "|" & DataAccessComponent.AppFacadeDatabase
                End If
            End If

            Me.Text = strTitle
            ' The title is stored before SetCampusTitle runs, so strTELLERATitle holds the title
            ' without the campus part.
            strTELLERATitle = Me.Text
            ' strTELLERATitle was copied from the title before this call.
            SetCampusTitle()
            ' DoEvents and Invalidate let the new title and frame paint before the menu build.
            Application.DoEvents()
            Me.Invalidate(True)

            Cursor.Current = Cursors.WaitCursor

            BuildMenu()


            ' Each check flag combines the user's display type, security access and, for some
            ' categories, a license key or status setting. All eight are assigned before
            ' CheckDashboardItems(True) is called below.
            DataAccessComponent.NotificationCheck = TELLERAUser.NotificationRulesExist AndAlso TELLERAUser.NotificationsDisplayType <> Constants.DashboardDisplayType.NoDisplay
            DataAccessComponent.CourseUpdatesCheck = TELLERASettings.LicenseKeys.Contains(4) AndAlso TELLERAUser.SecurityAccess(Constants.SecurityProcess.CourseUpdates) AndAlso TELLERAUser.CourseUpdatesDisplayType <> Constants.DashboardDisplayType.NoDisplay
            DataAccessComponent.RemindersCheck = TELLERAUser.SecurityAccess(Constants.SecurityProcess.[AccessReminders]) AndAlso TELLERAUser.RemindersDisplayType <> Constants.DashboardDisplayType.NoDisplay
            DataAccessComponent.WebReservationsCheck = TELLERAUser.SecurityAccess(Constants.SecurityProcess.[WebReservations]) AndAlso TELLERAUser.WebReservationsDisplayType <> Constants.DashboardDisplayType.NoDisplay
            ' Web requests need license key 2 or a WebUserLimit above zero, on top of web
            ' reservation access and a display type other than NoDisplay.
            DataAccessComponent.WebRequestsCheck = (TELLERASettings.LicenseKeys.Contains(2) OrElse TELLERASettings.WebUserLimit > 0) AndAlso TELLERAUser.SecurityAccess(Constants.SecurityProcess.[WebReservations]) AndAlso TELLERAUser.WebRequestsDisplayType <> Constants.DashboardDisplayType.NoDisplay
            DataAccessComponent.WaitListCheck = TELLERAUser.WaitListStatusesExist AndAlso TELLERAUser.SecurityAccess(Constants.SecurityProcess.[WaitListReport]) AndAlso TELLERAUser.WaitListDisplayType <> Constants.DashboardDisplayType.NoDisplay
            DataAccessComponent.ReconfirmDatesCheck = TELLERAUser.ReconfirmStatusesExist AndAlso TELLERAUser.SecurityAccess(Constants.SecurityProcess.RecurringReservations) AndAlso TELLERAUser.ReconfirmDatesDisplayType <> Constants.DashboardDisplayType.NoDisplay
            DataAccessComponent.BuildingHoursExceptionsCheck = TELLERAUser.SecurityAccess(Constants.SecurityProcess.[BuildingHoursExceptions]) AndAlso TELLERAUser.BuildingHoursExceptionsDisplayType <> Constants.DashboardDisplayType.NoDisplay

            DataAccessComponent.CheckDashboardItems(True)

            'loads last window position/size for MDI window
            If TELLERAUser.OpenMDIMaximized = False Then
                Me.WindowState = FormWindowState.Normal
                TELLERAWindowSettings.GetWindowSettings(Me)
            End If


            frmMain = New frmMain
            ' The change-password item is hidden when IALoggedIn is True.
            mnuChangePassword.Visible = TELLERAUser.IALoggedIn = False
            mnuViews.Visible = TELLERASettings.LicenseKeys.Contains(32)
            ' This is the form's first call of the parameterless overload, so it takes the
            ' eight-category branch, after CheckDashboardItems(True) has already run.
            Me.SetDashboardIndicator()
            frmMain.MdiParent = Me
            frmMain.Show()
            mnuShowMainMenu.Visible = False
            Application.DoEvents()
            Cursor.Current = Cursors.WaitCursor

            'Dashboard
            If TELLERAUser.AutomaticallyCheckDashboardAtStartup Then
                If (TELLERAUser.NotificationsDisplayType <> Constants.DashboardDisplayType.NoDisplay AndAlso DataAccessComponent.NotificationsExist) _
                        OrElse (TELLERAUser.CourseUpdatesDisplayType <> Constants.DashboardDisplayType.NoDisplay AndAlso DataAccessComponent.CourseUpdatesExist) _
                        OrElse (TELLERAUser.RemindersDisplayType <> Constants.DashboardDisplayType.NoDisplay AndAlso DataAccessComponent.RemindersExist) _
                        OrElse (TELLERAUser.WebRequestsDisplayType <> Constants.DashboardDisplayType.NoDisplay AndAlso DataAccessComponent.WebRequestsExist) _
                        OrElse (TELLERAUser.ReconfirmDatesDisplayType <> Constants.DashboardDisplayType.NoDisplay AndAlso DataAccessComponent.ReconfirmDatesExist) _
                        OrElse (TELLERAUser.BuildingHoursExceptionsDisplayType <> Constants.DashboardDisplayType.NoDisplay AndAlso DataAccessComponent.BuildingHoursExceptionsExist) Then
                    OpenDashboard()
                End If
            End If

            ' Cleared only if every step above completed; an exception earlier leaves it
            ' unchanged.
            DataAccessComponent.PromptForRegistration = False

            hlpHelpProvider.HelpNamespace = TELLERASettings.HelpProviderNamespace

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Builds an Invoicing object for the reservation and lets it show its own form with this
    ''' window as owner.
    ''' </summary>
    Public Overrides Sub NewInvoice(ByVal intReservationID As Integer)
        Dim objInvoicing As TELLERA.Billing.Invoicing

        Try
            objInvoicing = New TELLERA.Billing.Invoicing
            With objInvoicing
                .ReservationID = intReservationID
            End With
            objInvoicing.ShowForm(Me)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the payment dialog closes with OK. If loading or showing throws,
    ''' ErrorHandler runs and the function ends without a Return, so the caller gets False.
    ''' </summary>
    Public Overrides Function NewPayment(ByVal intReservationID As Integer, ByVal strInvoiceNumber As String, ByVal intDepartmentID As Integer) As Boolean
        Dim objDepartment As Department
        Dim objReservation As Reservation
        Dim objPaymentEntry As PaymentEntry
        Dim frm As TELLERA.Billing.frmPaymentEntryEdit
        Dim blnSuccess As Boolean

        Try
            objDepartment = New Department
            objReservation = New Reservation
            objPaymentEntry = New PaymentEntry

            'Load the Department and Reservation Objects
            objDepartment.Load(intDepartmentID)
            objReservation.Load(intReservationID)

            'Setting payment entry fields
            objPaymentEntry.DisableAlerts = True
            objPaymentEntry.InvoiceNumber = strInvoiceNumber
            ' The transaction date comes from GetTodayOffSet, not DateTime.Today.
            objPaymentEntry.TransactionDate = GetTodayOffSet()
            objPaymentEntry.DepartmentID = intDepartmentID
            objPaymentEntry.Department = objDepartment.Department
            objPaymentEntry.ReservationID = intReservationID
            objPaymentEntry.PayTypeID = objReservation.PayTypeID
            ' TransactionType is set to -86 only when an invoice number is given; otherwise it
            ' keeps the PaymentEntry default.
            If strInvoiceNumber <> String.Empty Then
                objPaymentEntry.TransactionType = -86
            End If

            'Show the payment dialog
            frm = New TELLERA.Billing.frmPaymentEntryEdit(objPaymentEntry)
            If frm.ShowDialog(Me) = DialogResult.OK Then
                blnSuccess = True
            End If
            ' The dialog is disposed only after a normal close; if ShowDialog throws, the jump to
            ' Catch skips this.
            frm.Dispose()

            Return blnSuccess

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Function

    ''' <summary>
    ''' Wraps the single DataSet and department ID into one-element lists and calls the list
    ''' overload. The two lists pair up by index, so index 0 of each belongs to the same invoice
    ''' set.
    ''' </summary>
    Public Overrides Sub ReprintInvoices(ByVal dst As DataSet, ByVal intDepartmentID As Integer, ByVal blnRepeatHeader As Boolean, ByVal blnShowTransactions As Boolean, ByVal intFormat As Common.Constants.InvoiceReprintFormat, ByVal strEmailAddress As String, ByVal intReservationID As Integer)
        Try
            Dim lstDS As List(Of DataSet) = New List(Of DataSet)
            lstDS.Add(dst)
            Dim lstDepartment As List(Of Integer) = New List(Of Integer)
            lstDepartment.Add(intDepartmentID)
            ReprintInvoices(lstDS, lstDepartment, blnRepeatHeader, blnShowTransactions, intFormat, strEmailAddress, intReservationID)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
End Class
