' Handles the menus, toolbar buttons, timer and window events of the main MDI parent form, opening
' child forms, modal editors and reports from them. Process menus are built by the
' AddProcessMenuItem overloads from process data rows: each item carries its target form, report,
' project and process ID, is enabled by the current user's permissions, and is wired to
' mnuMenuItem_Click. That handler and the toolbar handler set a wait cursor and restore it in
' Finally, which frmBase_CursorChanged mirrors onto the frmMain window while one exists. A rebuild
' handler clears and refills a menu's items once, and a timer flashes the dashboard button for a
' fixed number of ticks.
#Region " Imports "

Imports System
Imports System.IO
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.Form
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.BaseObjects.Preferences
Imports TELLERA.Common.Globals.Constants
Imports TELLERA.Reservations
Imports TELLERA.Configuration
Imports TELLERA.SystemAdministration
Imports TELLERA.License
Imports TELLERA.Reports

#End Region

Partial Public Class frmBase
    Inherits TELLERA.Common.BaseObjects.BaseForm

#Region " Windows Form Designer generated code "

#Region " Class Constructors "
    ''' <summary>
    ''' Holds the window opened by mnuShowMainMenu_Click; WithEvents keeps the Handles
    ''' frmMain.Closing wiring attached to whichever instance is currently assigned, so reassigning
    ''' the field moves the handler to the new window.
    ''' </summary>
    Private WithEvents frmMain As frmMain

#End Region

#End Region

    ''' <summary>
    ''' Creates the form lazily by reflection and caches it; a closed non-modal form is disposed, so
    ''' the IsDisposed check makes the next read build a fresh instance instead of returning a dead
    ''' one.
    ''' </summary>
    Public ReadOnly Property GlanceInstance() As Form
        Get
            If _glanceInstance Is Nothing OrElse _glanceInstance.IsDisposed Then
                Dim assembly As System.Reflection.Assembly
                ' Assembly.Load throws if the named assembly cannot be found, and a type name
                ' GetType cannot resolve gives Nothing, which makes CreateInstance throw, so
                ' callers see either failure as an exception.
                assembly = System.Reflection.Assembly.Load("TELLERA.Glance")
                Dim t As Type = assembly.GetType("TELLERA.Glance.frmCustomMain")
                ' Activator.CreateInstance needs a public parameterless constructor, and
                ' DirectCast requires the created object to derive from Form.
                _glanceInstance = DirectCast(Activator.CreateInstance(t), Form)
            End If
            Return _glanceInstance
        End Get
    End Property

#Region " NewBaseForm_Load "

    Private Sub frmBase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Load fires before the form is first shown, so Startup completes before the user can
        ' reach any menu or toolbar button.
        Startup()

    End Sub

#End Region

#Region " MenuItemRebuild_Click "

    ''' <summary>
    ''' Clears a menu's drop-down and refills it through ResetCategories or ResetQueries, then
    ''' unhooks itself so the refill happens only on the first trigger.
    ''' </summary>
    Private Sub mnuMenuItemRebuild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try

            ' Items are gathered into a separate list before disposal because disposing a
            ' ToolStripItem removes it from its owner's collection, which would change
            ' DropDownItems while it is being enumerated. Every drop-down item must be the custom
            ' menu item type, or the cast throws and ErrorHandler receives it.
            Dim list As New List(Of TELLERAMenuItem)()
            For Each mnu As TELLERAMenuItem In CType(sender, System.Windows.Forms.ToolStripMenuItem).DropDownItems
                ' The data extraction browse item is kept, so it survives every rebuild while all
                ' the other items are replaced.
                If mnu.Form <> "frmDataExtractionBrowse" Then list.Add(mnu)
            Next

            For Each mnu As TELLERAMenuItem In list
                mnu.Dispose()
            Next
            ' The match is on the displayed text including the ampersand access-key prefix, so
            ' renaming the menu caption means changing these cases too.
            Select Case CType(sender, System.Windows.Forms.ToolStripMenuItem).Text
                Case "&Resources"
                    ResetCategories()
                Case "&Queries"
                    ResetQueries()
            End Select

            RemoveHandler CType(sender, System.Windows.Forms.ToolStripMenuItem).Click, AddressOf Me.mnuMenuItemRebuild_Click
            RemoveHandler CType(sender, System.Windows.Forms.ToolStripMenuItem).MouseMove, AddressOf Me.mnuMenuItemRebuild_Click

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region "Dynamic Project Specific Menus"

    Private Sub mnuMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            ' The wait cursor is reset in Finally, so it is restored even when opening a form
            ' throws.
            Cursor = Cursors.WaitCursor

            ' Every process menu action is refused once the session is no longer logged in; the
            ' exception goes to ErrorHandler rather than opening anything.
            If Not TELLERAUser.IsLoggedIn() Then
                Throw New Exception("You have been logged out by another user.  Please restart " & TELLERAProduct & ".", TELLERAException)
            End If

            Dim mnuItem As TELLERAMenuItem = DirectCast(sender, TELLERAMenuItem)

            ' Form takes priority over Report: an item with both opens the form and passes the
            ' report name to it, and only items with no form run the report directly.
            If mnuItem.Form <> String.Empty Then
                Dim objForm As Form = Nothing

                ' For single-instance items a fresh instance is handed to GetForm, or to
                ' GetCalendar for the calendar browse form; when that yields Nothing, a new
                ' instance is created and parented below. Multiple-instance items skip this and
                ' always get a new window.
                If (Not mnuItem.OpenMultiple) Then
                    If mnuItem.Form = "frmBrowseCalendar" Then
                        ' The Boolean passed to GetCalendar is True when the caption contains
                        ' "Resource", so "&Resource Calendar" gives True and a caption without
                        ' that word gives False.
                        If mnuItem.Text.Contains("Resource") Then objForm = GetCalendar(DirectCast(Common.Globals.Functions.GetForm(mnuItem.Project, mnuItem.Form), frmBrowseCalendar), True) Else objForm = GetCalendar(DirectCast(Common.Globals.Functions.GetForm(mnuItem.Project, mnuItem.Form), frmBrowseCalendar), False)
                    Else
                        objForm = GetForm(Common.Globals.Functions.GetForm(mnuItem.Project, mnuItem.Form))
                    End If
                End If

                If objForm Is Nothing Then
                    objForm = Common.Globals.Functions.GetForm(mnuItem.Project, mnuItem.Form)
                    objForm.MdiParent = Me
                    ' In Visual Basic a String compared with Nothing treats Nothing as an empty
                    ' string, so this test is the same as checking for a non-empty report name.
                    ' The form must derive from GenericForm whenever a report name or a non-zero
                    ' parent ID is set, or the cast throws.
                    If mnuItem.Report <> Nothing Then CType(objForm, GenericForm).ReportName = mnuItem.Report
                    If mnuItem.TELLERAParentID <> 0 Then CType(objForm, GenericForm).TELLERAParentID = mnuItem.TELLERAParentID
                End If

                ' The form opened for this caption must be the calendar browse form, because the
                ' cast fails for any other type.
                If mnuItem.Text = "&Resource Calendar" Then CType(objForm, frmBrowseCalendar).ResourceCalendar = True
                ' A reused window may be minimized, so it is restored before Show and Focus bring
                ' it to the front.
                If objForm.WindowState = FormWindowState.Minimized Then objForm.WindowState = FormWindowState.Normal
                objForm.Show()
                objForm.Focus()

            ElseIf mnuItem.Report <> String.Empty Then
                RunReport(mnuItem.Project, mnuItem.Report, Me)
            Else
                ' Items with neither form nor report are dispatched on their caption, which
                ' AddProcessMenuItem built with a leading ampersand, so each case includes that
                ' prefix.
                Select Case mnuItem.Text
                    Case "&Everyday User Reservations"
                        NewReservationBrowse(-5)
                    Case "&Registration"
                        License.Functions.ValidateRegistration(True)
                        ' The flag is cleared before the database dialog opens so the switch is
                        ' not offered again on the next registration check. UseAppFacadeUrl
                        ' chooses between ChooseDatabase and ChangeDatabase, matching
                        ' mnuChangeDatabase_Click.
                        If License.Functions.ChangeDatabase Then
                            License.Functions.ChangeDatabase = False
                            If (Common.DataAccessComponent.UseAppFacadeUrl()) Then Functions.ChooseDatabase(Me) Else Functions.ChangeDatabase(Me)
                        Else
                            If License.Functions.RestartTELLERA Then
                                License.Functions.RestartTELLERA = False
                                ' Main.Restart is set before Close, so it is already in place when
                                ' the Closing handler runs DestroyGlobals.
                                Main.Restart = True
                                Me.Close()
                            End If
                        End If
                    Case "&Web Process Template"
                        Dim template As New WebTemplate
                        ' The new template object is loaded using the ID it already holds when
                        ' constructed.
                        template.Load(template.ID)
                        Dim frm As New frmWebTemplateEdit(template)
                        frm.ShowDialog(Me)
                        ' A form shown with ShowDialog is not disposed when it closes, so each
                        ' modal editor here is disposed explicitly after the dialog returns.
                        frm.Dispose()
                    Case "&Web Security Template"
                        Dim template As New WebSecurityTemplate
                        template.Load(template.ID)
                        Dim frm As New frmWebSecurityTemplateEdit(template)
                        frm.ShowDialog(Me)
                        frm.Dispose()
                    Case "&Confirmation Phone/Fax/Logo"
                        Dim department As New Department
                        ' The department and comment type editors always load the record with ID
                        ' 1.
                        department.Load(1)
                        Dim frm As New frmDepartmentEdit(department)
                        frm.ShowDialog(Me)
                        frm.Dispose()
                    Case "&Comment Settings"
                        Dim CommentType As New CommentType
                        CommentType.Load(1)
                        Dim frm As New frmCommentTypeEdit(CommentType)
                        frm.ShowDialog(Me)
                        frm.Dispose()
                    ' The case expression is built from a setting at run time, and it matches the
                    ' hoteling wizard button text set in SetGroupsButtonText, so both change
                    ' together when the group title changes.
                    Case "&" & TELLERASettings.GroupTitleSingular & " Reservation"
                        OpenHotelingWizard()
                End Select
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region " frmBase_Closing "

    Private Sub frmBase_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' Runs whenever Closing is raised, including from the File Exit item and the restart path
        ' in mnuMenuItem_Click.
        DestroyGlobals()

    End Sub

#End Region

    Private Sub mnuPreferences_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPreferences.Click

        OpenPreferences()

    End Sub


#Region " Top Menu Bar and Toolbar Button Events "

    ''' <summary>
    ''' Every feature has a 16 and a 32 pixel button, and both go to the same action; the timer
    ''' below picks between the sizes from ShowSmallIconsOnToolbar. A new button needs both a
    ''' Handles entry and a branch in the chain, or its click only runs the login check.
    ''' </summary>
    Private Sub tbnBook_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles tbnBook32.Click, tbnCalendar32.Click, tbnWizard32.Click, tbnOpenReservation32.Click, _
        tbnBrowser32.Click, tbnWebReservations32.Click, tbnGroups32.Click, tbnEmail32.Click, tbnAcademicBook32.Click, _
        tbnDashboard32.Click, tbnBook16.Click, tbnCalendar16.Click, tbnWizard16.Click, tbnOpenReservation16.Click, _
        tbnBrowser16.Click, tbnWebReservations16.Click, tbnGroups16.Click, tbnEmail16.Click, tbnAcademicBook16.Click, _
        tbnDashboard16.Click, tbnCustomReports16.Click, tbnAcademicBrowser16.Click, tbnAcademicBrowser32.Click, _
        tbnPhoneActivity16.Click, tbnPhoneActivity32.Click, tbnCheckInStatus32.Click, tbnCheckInStatus16.Click, tbnTMSActivity32.Click _
        , tbnTMSActivity16.Click, tbnHotelingWizard32.Click, tbnHotelingWizard16.Click, tbnESPActivity32.Click, tbnESPActivity16.Click, _
        tbnServiceManagement32.Click _
        , tbnServiceManagement16.Click, tbnCiscoActivity32.Click, tbnCiscoActivity16.Click, tbnAttendanceTracker32.Click _
        , tbnAttendanceTracker16.Click, tbnManageTerms32.Click, tbnManageTerms16.Click, tbnCCProcessing32.Click _
        , tbnCCProcessing16.Click, tbnBTActivity32.Click, tbnBTActivity16.Click, tbnTELLERAGlance32.Click, tbnTELLERAGlance16.Click _
        , tbnPolycomActivity32.Click, tbnPolycomActivity16.Click, tbnBookingCheckIn32.Click, tbnBookingCheckIn16.Click _
        , tbnCustomReports32.Click

        Try

            Cursor = Cursors.WaitCursor

            ' Runs before the dispatch, so every toolbar action depends on the session still being
            ' logged in.
            CheckTELLERAUserIsLoggedIn()


            If sender Is tbnBook32 OrElse sender Is tbnBook16 Then
                NewBook()
            ElseIf sender Is tbnAcademicBook32 OrElse sender Is tbnAcademicBook16 Then
                NewAcademicBook()
            ElseIf sender Is tbnAcademicBrowser16 OrElse sender Is tbnAcademicBrowser32 Then
                NewAcademicBrowse()
            ElseIf sender Is tbnBrowser32 OrElse sender Is tbnBrowser16 Then
                NewReservationBrowse()
            ElseIf sender Is tbnCalendar32 OrElse sender Is tbnCalendar16 Then
                OpenCalendar()
            ElseIf sender Is tbnCustomReports32 OrElse sender Is tbnCustomReports16 Then
                OpenCustomReports()
            ElseIf sender Is tbnTELLERAGlance32 OrElse sender Is tbnTELLERAGlance16 Then
                OpenTELLERAGlanceSettings()
            ElseIf sender Is tbnPhoneActivity32 OrElse sender Is tbnPhoneActivity16 Then
                OpenPhoneActivity()
            ElseIf sender Is tbnTMSActivity32 OrElse sender Is tbnTMSActivity16 Then
                OpenTMSActivity()
            ElseIf sender Is tbnBTActivity16 OrElse sender Is tbnBTActivity32 Then
                OpenBTActivity()
            ElseIf sender Is tbnCiscoActivity32 OrElse sender Is tbnCiscoActivity16 Then
                OpenCiscoActivity()
            ElseIf sender Is tbnPolycomActivity32 OrElse sender Is tbnPolycomActivity16 Then
                OpenPolycomActivity()
            ElseIf sender Is tbnAttendanceTracker32 OrElse sender Is tbnAttendanceTracker16 Then
                OpenAttendanceTracker()
            ElseIf sender Is tbnESPActivity32 OrElse sender Is tbnESPActivity16 Then
                OpenESPActivity()
            ElseIf sender Is tbnEmail32 OrElse sender Is tbnEmail16 Then
                OpenEmail()
            ElseIf sender Is tbnGroups32 OrElse sender Is tbnGroups16 Then
                NewGroupBrowse()
            ElseIf sender Is tbnOpenReservation32 OrElse sender Is tbnOpenReservation16 Then
                NewReservationOpen()
            ElseIf sender Is tbnWebReservations32 OrElse sender Is tbnWebReservations16 Then
                ' The web reservations buttons open the reservation browse with the same argument
                ' as the "&Everyday User Reservations" menu item.
                NewReservationBrowse(-5)
            ElseIf sender Is tbnWizard32 OrElse sender Is tbnWizard16 Then
                NewWizard()
            ElseIf sender Is tbnDashboard32 OrElse sender Is tbnDashboard16 Then
                OpenDashboard()
            ElseIf sender Is tbnCheckInStatus16 OrElse sender Is tbnCheckInStatus32 Then
                OpenCheckInStatus()
            ElseIf sender Is tbnBookingCheckIn16 OrElse sender Is tbnBookingCheckIn32 Then
                OpenBookingCheckIn()
            ElseIf sender Is tbnHotelingWizard16 OrElse sender Is tbnHotelingWizard32 Then
                OpenHotelingWizard()
            ElseIf sender Is tbnServiceManagement16 OrElse sender Is tbnServiceManagement32 Then
                OpenServiceManagement()
            ElseIf sender Is tbnManageTerms16 OrElse sender Is tbnManageTerms32 Then
                OpenManageTerms()
            ElseIf sender Is tbnCCProcessing16 OrElse sender Is tbnCCProcessing32 Then
                OpenCCProcessing()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub mnuShowMainMenu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuShowMainMenu.Click

        Try
            ' A new window is created on each call, and hiding the menu item below keeps a second
            ' copy from being opened until frmMain_Closing shows the item again.
            frmMain = New frmMain
            frmMain.MdiParent = Me
            frmMain.Show()
            mnuShowMainMenu.Visible = False
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub


    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles frmMain.Closing

        ' Raised through the WithEvents field, so closing the current main menu window makes its
        ' menu item available again.
        mnuShowMainMenu.Visible = True

    End Sub


    ''' <summary>
    ''' Flashes the dashboard button. Starting with intIteration at 0, ticks while it is 0 through 9
    ''' flip the image, giving ten flips; the eleventh tick stops the timer, leaves the lit image
    ''' and resets the counter to 0.
    ''' </summary>
    Private Sub tmrDashboardIndicator_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDashboardIndicator.Tick

        Try
            ' With no user or a hidden form the timer stops without resetting intIteration, so a
            ' later restart continues counting from where it stopped.
            If TELLERAUser Is Nothing Then
                tmrDashboardIndicator.Enabled = False
            ElseIf Not Visible Then
                tmrDashboardIndicator.Enabled = False
            Else
                Dim tbn As ToolStripButton
                Dim imgON As Bitmap
                Dim imgOFF As Bitmap

                ' Only the button of the size the user has chosen is flashed.
                If TELLERAUser.ShowSmallIconsOnToolbar Then
                    tbn = tbnDashboard16
                    imgON = My.Resources.DashboardOn16
                    imgOFF = My.Resources.DashboardOff16
                Else
                    tbn = tbnDashboard32
                    imgON = My.Resources.DashboardOn32
                    imgOFF = My.Resources.DashboardOff32
                End If

                If intIteration <> 10 Then
                    If Not blnDashboardIndicatorOn Then
                        blnDashboardIndicatorOn = True
                        tbn.Image = imgON
                    Else
                        blnDashboardIndicatorOn = False
                        tbn.Image = imgOFF
                    End If
                    intIteration += 1
                Else
                    tmrDashboardIndicator.Enabled = False
                    blnDashboardIndicatorOn = True
                    tbn.Image = imgON
                    intIteration = 0
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Public Overrides Sub PrintGroupReport(ByVal intType As GroupReports, ByVal intGroupID As Integer, ByVal strGroup As String)

        Try
            ' Each group report type builds its report from the group ID and name and shows it
            ' with this form as owner; a value matching no case does nothing.
            Select Case intType
                Case GroupReports.Statements
                    Dim report As New Billing.Statement(intGroupID, strGroup)
                    report.ShowForm(Me)
                Case GroupReports.TransactionReport
                    Dim report As New Billing.TransactionReport(intGroupID, strGroup)
                    report.ShowForm(Me)
                Case GroupReports.VoidedTransactionReport
                    Dim report As New Billing.VoidedTransactionReport(intGroupID, strGroup)
                    report.ShowForm(Me)
                Case GroupReports.AgeingReport
                    Dim report As New Billing.AgeingReport(intGroupID, strGroup)
                    report.ShowForm(Me)
                Case GroupReports.GeneralLedgerDistribution
                    Dim report As New Billing.GeneralLedgerDistribution(intGroupID, strGroup)
                    report.ShowForm(Me)
            End Select
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Public Overrides Sub PrintReservationReport(ByVal intType As ReservationReports, ByVal intReservationID As Integer)

    End Sub

#End Region

#Region " Menu Bar Event Methods "

#Region " File "

    Private Sub mnuFileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click

        Close()

    End Sub

#End Region

#Region " Edit "


#End Region

#Region " View "

    Private Sub mnuResetWindowCoordinates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResetWindowCoordinates.Click

        ResetWindowCoordinates()

    End Sub


#End Region

#Region " Tools "

    Private Sub mnuChangeDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChangeDatabase.Click

        ' Picks ChooseDatabase or ChangeDatabase by UseAppFacadeUrl, the same rule as the
        ' registration branch in mnuMenuItem_Click.
        If (Common.DataAccessComponent.UseAppFacadeUrl()) Then Functions.ChooseDatabase(Me) Else Functions.ChangeDatabase(Me)


    End Sub


#End Region

#Region " Help "

    Private Sub mnuContents_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ShowHelp()

    End Sub

    Private Sub mnuKnowledgeBase_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ShowKnowledgeBase()

    End Sub

    Private Sub mnuAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ShowAbout()

    End Sub

#End Region

    Private Sub mnuChangePassword_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuChangePassword.Click

        ChangePassword()

    End Sub

#End Region

    Private Sub frmBase_CursorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.CursorChanged

        ' Keeps the main menu window's cursor in step with this form, so the wait cursor set by
        ' the click handlers also shows over it.
        If frmMain IsNot Nothing Then frmMain.Cursor = Cursor

    End Sub

    Private Sub mnuCustomize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCustomize.Click

        CustomizeToolbar()

    End Sub

    Private Sub mnuCascade(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            ' LayoutMdi arranges only the MDI child windows of this form; the two tile handlers
            ' below work the same way.
            Me.LayoutMdi(System.Windows.Forms.MdiLayout.Cascade)
        Catch exp As Exception
            ErrorHandler(exp)
        End Try

    End Sub

    Private Sub mnuTileVertical(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            Me.LayoutMdi(System.Windows.Forms.MdiLayout.TileVertical)
        Catch exp As Exception
            ErrorHandler(exp)
        End Try

    End Sub

    Private Sub mnuTileHorizontal(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            Me.LayoutMdi(System.Windows.Forms.MdiLayout.TileHorizontal)
        Catch exp As Exception
            ErrorHandler(exp)
        End Try

    End Sub

    Private Sub mnuViews_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViews.Click
        Try
            Dim frm As New TELLERA.Configuration.frmViewBrowse()
            frm.MdiParent = Me
            ' PublicViewMode is set before Show so the browse form has its mode when it first
            ' loads.
            frm.PublicViewMode = False
            frm.Show()
        Catch exp As Exception
            ErrorHandler(exp)
        End Try
    End Sub

    Private Sub ResetColumnsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ResetColumnsToolStripMenuItem.Click
        ResetColumnSettings()
    End Sub


    ''' <summary>
    ''' Builds one process menu item, decides whether it is enabled for the current user, adds it
    ''' under mnuItem and wires it to mnuMenuItem_Click.
    ''' </summary>
    Private Sub AddProcessMenuItem(ByVal blnOpenMultiple As Boolean, ByVal strText As String, ByVal strForm As String, ByVal strReport As String, ByVal strProject As String, _
                                   ByVal blnConstructorRequired As Boolean, ByVal intTELLERAParentID As Integer, ByVal intLabelTextType As LabelTextType, ByVal mnuItem As ToolStripMenuItem)

        Dim MenuToolStripMenuItem As New TELLERAMenuItem

        MenuToolStripMenuItem.OpenMultiple = blnOpenMultiple
        ' The leading ampersand makes the first character the access key, and every caption
        ' comparison in mnuMenuItem_Click depends on this prefix.
        MenuToolStripMenuItem.Text = "&" & strText
        ' Empty strings leave the item's property unset rather than assigning an empty value.
        If strForm <> String.Empty Then MenuToolStripMenuItem.Form = strForm
        If strReport <> String.Empty Then MenuToolStripMenuItem.Report = strReport
        If strProject <> String.Empty Then MenuToolStripMenuItem.Project = strProject
        ' The parent ID is stored on the item only when a constructor is required, yet
        ' intTELLERAParentID still decides enablement below in both cases.
        If blnConstructorRequired Then
            MenuToolStripMenuItem.TELLERAParentID = intTELLERAParentID
            MenuToolStripMenuItem.TELLERAParentName = MenuToolStripMenuItem.Text
        End If

        MenuToolStripMenuItem.LabelTextType = intLabelTextType


        ' Super users get every item enabled; all other users go through the permission rules
        ' below.
        If TELLERAUser.Type = UserType.SuperUser Then
            MenuToolStripMenuItem.Enabled = True
        Else
            If Not TELLERAUser.DepartmentIsValid AndAlso strProject = "Billing" Then
                ' Billing items for a user with an invalid department need BrowseTransactions
                ' access and also either the process in gintProcesses or a process ID of 0.
                MenuToolStripMenuItem.Enabled = TELLERAUser.Type = UserType.SuperUser OrElse (TELLERAUser.SecurityAccess(SecurityProcess.[BrowseTransactions]) AndAlso (gintProcesses.Contains(CType(intTELLERAParentID, SecurityProcess)) OrElse intTELLERAParentID = 0))
            Else
                If intTELLERAParentID = SecurityProcess.CampusStandardRates Then
                    ' Campus standard rates are enabled by that process or by the StandardRate
                    ' process.
                    MenuToolStripMenuItem.Enabled = gintProcesses.Contains(CType(intTELLERAParentID, SecurityProcess)) OrElse gintProcesses.Contains(SecurityProcess.StandardRate)
                ElseIf strForm = "frmDataExtractionView" Then
                    MenuToolStripMenuItem.Enabled = True
                ElseIf strForm = "frmScenarioBrowse" Then
                    MenuToolStripMenuItem.Enabled = gintProcesses.Contains(CType(intTELLERAParentID, SecurityProcess)) OrElse gintProcesses.Contains(SecurityProcess.Scenarios)
                Else
                    ' Items are enabled when their process is in gintProcesses or their process ID
                    ' is 0, so an item built with ID 0 is enabled for every user outside the
                    ' Billing rule above.
                    MenuToolStripMenuItem.Enabled = gintProcesses.Contains(CType(intTELLERAParentID, SecurityProcess)) OrElse intTELLERAParentID = 0
                End If
            End If
        End If

        mnuItem.DropDownItems.Add(MenuToolStripMenuItem)

        AddHandler MenuToolStripMenuItem.Click, AddressOf mnuMenuItem_Click

        ' The comparison uses the text without the ampersand, so only an item described exactly as
        ' "Notifications" is kept in mnuNotificationMenuItem.
        If strText = "Notifications" Then mnuNotificationMenuItem = MenuToolStripMenuItem

    End Sub

    Private Sub AddProcessMenuItem(ByVal drvProcess As DataRowView, ByVal mnuItem As ToolStripMenuItem)

        ' OpenMultiple, Description, ConstructorRequired and LabelTextType are converted directly,
        ' so a DBNull in any of them makes the conversion throw; Form, Report, Project and ID pass
        ' through Nz with an empty string or 0 as fallback.
        AddProcessMenuItem(CBool(drvProcess("OpenMultiple")), CStr(drvProcess("Description")), CStr(Nz(drvProcess("Form"), String.Empty)), _
                        CStr(Nz(drvProcess("Report"), String.Empty)), CStr(Nz(drvProcess("Project"), String.Empty)), CBool(drvProcess("ConstructorRequired")), _
                        CInt(Nz(drvProcess("ID"), 0)), CType(drvProcess("LabelTextType"), LabelTextType), mnuItem)

    End Sub

    Public Overrides Sub SetGroupsButtonText()

        Try
            ' Both button sizes are updated so the text stays correct whichever size the user has
            ' selected.
            tbnGroups16.Text = TELLERASettings.GroupTitlePlural
            tbnGroups32.Text = TELLERASettings.GroupTitlePlural
            ' The hoteling wizard text is built from the singular group title plus " Reservation",
            ' which matches the caption mnuMenuItem_Click compares against, without its ampersand.
            tbnHotelingWizard16.Text = TELLERASettings.GroupTitleSingular & " Reservation"
            tbnHotelingWizard32.Text = TELLERASettings.GroupTitleSingular & " Reservation"
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


End Class
