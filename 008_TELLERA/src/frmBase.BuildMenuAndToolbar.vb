' Builds the main window's menu bar from the security-process menu table and sets up its toolbar.
' It decides which buttons show, which are enabled and in what order, and opens plug-in modules
' that are loaded by name at run time. BuildMenu fills gintProcesses with the user's rights.
' SetToolbarButtons tests that list, so BuildMenu must run first; both BuildMenu and
' CustomizeToolbar end by calling SetToolbarButtons. Toolbar state rests on three inputs: the
' user's rights (or SysAdmin type), license keys in the settings, and whether a plug-in DLL sits
' in the startup folder. Each Open method shows its module as an MDI child of this form and
' reports failures instead of throwing.
Option Explicit On

Imports System.IO
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.LicenseEnums
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Services
Imports TELLERA.Configuration.BaseObjects
Imports TELLERA.License
Imports TELLERA.Reservations
Imports TELLERA.Reports
Imports TELLERA.Reports.BaseObjects
Imports TELLERA.Common.DataAccess
Imports TELLERA.SqlDtos
Imports TELLERA.Common.Data
Imports TELLERA.Common.LabelTextEnums
Imports TELLERA.Common.LocalData

Partial Public Class frmBase

  ''' <summary>
  ''' Builds the process menus, then the Window and Help menus, and finally the toolbar. Any
  ''' exception goes to ErrorHandler, which can leave the menu partly built and the toolbar not yet
  ''' set up.
  ''' </summary>
  Private Sub BuildMenu()
    Try
      Dim mnu As ToolStripMenuItem
      Dim mnu2 As ToolStripMenuItem

      SetGroupsButtonText()

      ' gintProcesses is replaced on each call. The toolbar rules in SetToolbarButtons check
      ' rights against this list with Contains.
      gintProcesses = New List(Of Common.Constants.SecurityProcess)
      TELLERAUser.GetSecurityProcesses(gintProcesses)
      ' Users who are neither SysAdmin nor hold CampusAllowDomainSelection are held to their own domain for all
      ' later data access.
      If TELLERAUser.Type <> UserType.SysAdmin AndAlso Not TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[CampusAllowDomainSelection]) Then
        DataAccessComponent.CurrentDomainID = TELLERAUser.DomainID
      End If

      Dim objSProc As New SecurityProcessMenu
      Dim dvwSProc As DataView = objSProc.SecurityProcesses
      Dim drv As DataRowView
      ' Rows with a negative Menu value never reach the menu.
      dvwSProc.RowFilter = "Menu >= 0"
      ' Four row kinds: ID and SubMenu both null start a top-level menu; null ID with a SubMenu
      ' starts a submenu under the last top-level menu; PersonalCalendar with a SubMenu goes
      ' straight onto the top-level menu; any other process goes into the last submenu. mnu and
      ' mnu2 keep the last heading across iterations, so each heading must come before its items
      ' in the view.
      For Each drv In dvwSProc
        ' OrElse stops the PersonalCalendar comparison from running against a DBNull ID.
        If drv("ID") Is DBNull.Value OrElse drv("ID") = Common.Constants.SecurityProcess.PersonalCalendar Then
          If drv("SubMenu") Is DBNull.Value Then
            ' The leading "&" makes the first letter of the description the Alt access key.
            mnu = mnuMain.Items.Add("&" & drv("Description"))
          ElseIf Not drv("ID") Is DBNull.Value Then
            AddProcessMenuItem(drv, mnu)
          Else
            mnu2 = mnu.DropDownItems.Add("&" & drv("Description"))
            Select Case mnu2.Text
              ' The test includes the "&" added above, so it matches only descriptions exactly
              ' "Resources" or "Queries". Those submenus start with a single placeholder item and
              ' are filled by mnuMenuItemRebuild_Click on click or mouse move, not here.
              Case "&Resources", "&Queries"
                AddProcessMenuItem(False, "Loading...", String.Empty, String.Empty, String.Empty, False, 0, LabelTextType.SingularLower, mnu2)
                AddHandler mnu2.Click, AddressOf mnuMenuItemRebuild_Click
                AddHandler mnu2.MouseMove, AddressOf mnuMenuItemRebuild_Click
            End Select

          End If
        Else
          AddProcessMenuItem(drv, mnu2)
        End If
      Next

      ' Window and Help are added after the loop, so they end up to the right of every process
      ' menu, in that order.
      mnu = New WindowMenuItem
      mnu.Text = "&Cascade"
      WindowMenu.DropDownItems.Add(mnu)
      AddHandler mnu.Click, AddressOf mnuCascade

      mnu = New WindowMenuItem
      mnu.Text = "Tile &Horizontally"
      WindowMenu.DropDownItems.Add(mnu)
      AddHandler mnu.Click, AddressOf mnuTileHorizontal

      mnu = New WindowMenuItem
      mnu.Text = "Tile &Vertically"
      WindowMenu.DropDownItems.Add(mnu)
      AddHandler mnu.Click, AddressOf mnuTileVertical

      ' The separator closes the three fixed arrange commands. Anything added to WindowMenu later
      ' falls below it.
      Dim tss As New ToolStripSeparator
      WindowMenu.DropDownItems.Add(tss)

      mnuMain.Items.Add(WindowMenu)

      ' Contents is left out when online help is disabled. Knowledge Base and About are always
      ' added.
      If Not TELLERASettings.DisableOnlineHelp Then
        Dim mnuHelpContents As ToolStripMenuItem = HelpMenu.DropDownItems.Add("Contents")
        AddHandler mnuHelpContents.Click, AddressOf mnuContents_Click
      End If

      Dim mnuHelpKnowledgeBase As ToolStripMenuItem = HelpMenu.DropDownItems.Add("Knowledge Base")
      AddHandler mnuHelpKnowledgeBase.Click, AddressOf mnuKnowledgeBase_Click

      Dim mnuHelpAbout As ToolStripMenuItem = HelpMenu.DropDownItems.Add("About")
      ' The caption passed to Add is overwritten here with the longer text.
      mnuHelpAbout.Text = "About TELLERA Software"
      AddHandler mnuHelpAbout.Click, AddressOf mnuAbout_Click


      mnuMain.Items.Add(HelpMenu)

      ' Runs last because it reads the gintProcesses list filled above.
      SetToolbarButtons()

    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Opens the customize dialog on the items of whichever toolbar size the user has chosen. Nothing
  ''' changes unless the dialog returns OK and reports a change.
  ''' </summary>
  Private Sub CustomizeToolbar()
    Try
      Dim objCustomizeToolbar As frmCustomizeToolbar
      If TELLERAUser.ShowSmallIconsOnToolbar Then
        objCustomizeToolbar = New frmCustomizeToolbar(tbrMain16.Items, imgToolbar)
      Else
        objCustomizeToolbar = New frmCustomizeToolbar(tbrMain32.Items, imgToolbar)
      End If
      If objCustomizeToolbar.ShowDialog(Me) = DialogResult.OK Then
        If objCustomizeToolbar.ToolbarsChanged Then
          ' The new layout takes effect by rerunning SetToolbarButtons, which re-reads the user's
          ' saved button rows. The dashboard indicator flag is reset to False before
          ' SetDashboardIndicator is called.
          SetToolbarButtons()
          blnDashboardIndicatorOn = False
          SetDashboardIndicator()
        End If
      End If
      objCustomizeToolbar.Dispose()
      objCustomizeToolbar = Nothing

    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Sets visibility, enabled state and order for the chosen toolbar. It can run more than once per
  ''' session, so every rule below assigns its state outright.
  ''' </summary>
  Private Sub SetToolbarButtons()
    Try
      Dim tbrTool As ToolStrip
      Dim tbnTool As ToolStripItem
      Dim tbnBook As ToolStripButton
      Dim tbnWizard As ToolStripButton
      Dim tbnGroups As ToolStripButton
      Dim tbnOpenReservation As ToolStripButton
      Dim tbnBrowser As ToolStripButton
      Dim tbnCalendar As ToolStripButton
      Dim tbnWebReservations As ToolStripButton
      Dim tbnAcademicBook As ToolStripButton
      Dim tbnAcademicBrowser As ToolStripButton
      Dim tbnEmail As ToolStripButton
      Dim tbnDashboard As ToolStripButton
      Dim tbnCustomReports As ToolStripButton
      Dim tbnPhoneActivity As ToolStripButton
      Dim tbnCheckInStatus As ToolStripButton
      Dim tbnBookingCheckIn As ToolStripButton
      Dim tbnTMSActivity As ToolStripButton
      Dim tbnBTActivity As ToolStripButton
      Dim tbnCiscoActivity As ToolStripButton
      Dim tbnPolycomActivity As ToolStripButton
      Dim tbnAttendanceTracker As ToolStripButton
      Dim tbnHotelingWizard As ToolStripButton
      Dim tbnESPActivity As ToolStripButton
      Dim tbnServiceManagement As ToolStripButton
      Dim tbnManageTerms As ToolStripButton
      Dim tbnCCProcessing As ToolStripButton
      Dim tbnTELLERAGlance As ToolStripButton

      ' Both toolbars are hidden while rules apply. Only the chosen one is shown again at the end,
      ' so the other size stays hidden.
      tbrMain32.Visible = False
      tbrMain16.Visible = False

      ' The check-in text is set on both sizes before the layout loop, because saved layout rows
      ' match buttons by their text.
      Dim strCheckInText As String = TELLERASettings.BuildingTitleSingular & " Check In"
      tbnCheckInStatus16.Text = strCheckInText
      tbnCheckInStatus32.Text = strCheckInText

      ' From here on, every rule acts only on the button set of the chosen size.
      If TELLERAUser.ShowSmallIconsOnToolbar Then
        tbrTool = tbrMain16
        tbnBook = tbnBook16
        tbnWizard = tbnWizard16
        tbnGroups = tbnGroups16
        tbnOpenReservation = tbnOpenReservation16
        tbnBrowser = tbnBrowser16
        tbnCalendar = tbnCalendar16
        tbnWebReservations = tbnWebReservations16
        tbnAcademicBook = tbnAcademicBook16
        tbnAcademicBrowser = tbnAcademicBrowser16
        tbnEmail = tbnEmail16
        tbnDashboard = tbnDashboard16
        tbnCheckInStatus = tbnCheckInStatus16
        tbnBookingCheckIn = tbnBookingCheckIn16
        tbnCustomReports = tbnCustomReports16
        tbnPhoneActivity = tbnPhoneActivity16
        tbnTMSActivity = tbnTMSActivity16
        tbnBTActivity = tbnBTActivity16
        tbnCiscoActivity = tbnCiscoActivity16
        tbnAttendanceTracker = tbnAttendanceTracker16
        tbnHotelingWizard = tbnHotelingWizard16
        tbnESPActivity = tbnESPActivity16
        tbnServiceManagement = tbnServiceManagement16
        tbnManageTerms = tbnManageTerms16
        tbnCCProcessing = tbnCCProcessing16
        tbnTELLERAGlance = tbnTELLERAGlance16
        tbnPolycomActivity = tbnPolycomActivity16
      Else
        tbrTool = tbrMain32
        tbnBook = tbnBook32
        tbnWizard = tbnWizard32
        tbnGroups = tbnGroups32
        tbnOpenReservation = tbnOpenReservation32
        tbnBrowser = tbnBrowser32
        tbnCalendar = tbnCalendar32
        tbnWebReservations = tbnWebReservations32
        tbnAcademicBook = tbnAcademicBook32
        tbnAcademicBrowser = tbnAcademicBrowser32
        tbnEmail = tbnEmail32
        tbnDashboard = tbnDashboard32
        tbnCheckInStatus = tbnCheckInStatus32
        tbnBookingCheckIn = tbnBookingCheckIn32
        tbnCustomReports = tbnCustomReports32
        tbnPhoneActivity = tbnPhoneActivity32
        tbnTMSActivity = tbnTMSActivity32
        tbnBTActivity = tbnBTActivity32
        tbnCiscoActivity = tbnCiscoActivity32
        tbnAttendanceTracker = tbnAttendanceTracker32
        tbnHotelingWizard = tbnHotelingWizard32
        tbnESPActivity = tbnESPActivity32
        tbnServiceManagement = tbnServiceManagement32
        tbnManageTerms = tbnManageTerms32
        tbnCCProcessing = tbnCCProcessing32
        tbnTELLERAGlance = tbnTELLERAGlance32
        tbnPolycomActivity = tbnPolycomActivity32
      End If

      ' Resets every item to visible, undoing any hiding from an earlier call. Each rule below
      ' then hides what it must.
      For Each tbnTool In tbrTool.Items
        tbnTool.Visible = True
      Next

      ' Enabled pattern used below: SysAdmin, or the process is in gintProcesses. A disabled
      ' button still shows.
      tbnBook.Enabled = TELLERAUser.Type = UserType.SysAdmin OrElse gintProcesses.Contains(Common.Constants.SecurityProcess.[WebReservations])

      tbnWizard.Enabled = TELLERAUser.Type = UserType.SysAdmin OrElse gintProcesses.Contains(Common.Constants.SecurityProcess.[OpenReservationWizard])

      ' Either the Groups right or the OpenReservationWizard right enables Groups.
      tbnGroups.Enabled = TELLERAUser.Type = UserType.SysAdmin OrElse
                          gintProcesses.Contains(Common.Constants.SecurityProcess.[DefineEditGroups]) OrElse
                          gintProcesses.Contains(Common.Constants.SecurityProcess.[OpenReservationWizard])

      tbnOpenReservation.Enabled = TELLERAUser.Type = UserType.SysAdmin OrElse gintProcesses.Contains(Common.Constants.SecurityProcess.[OpenNavigator])

      tbnBrowser.Enabled = TELLERAUser.Type = UserType.SysAdmin OrElse gintProcesses.Contains(Common.Constants.SecurityProcess.[BrowseReservations])

      tbnCalendar.Enabled = TELLERAUser.Type = UserType.SysAdmin OrElse gintProcesses.Contains(Common.Constants.SecurityProcess.[CalendarInquiry])

      ' Here the right controls visibility, not Enabled. With WebUserLimit at 0 the button is
      ' hidden even for SysAdmin.
      tbnWebReservations.Visible = TELLERASettings.WebUserLimit > 0 AndAlso
                                   (TELLERAUser.Type = UserType.SysAdmin OrElse gintProcesses.Contains(Common.Constants.SecurityProcess.[DefineEditWebUsers]))

      ' The license decides whether these three show; the rights below decide whether they work. A
      ' licensed user without the right sees a disabled button.
      tbnAcademicBook.Visible = TELLERASettings.LicenseKeys.Contains(LicenseKey.AcademicBook)
      tbnAcademicBrowser.Visible = TELLERASettings.LicenseKeys.Contains(LicenseKey.AcademicBook)
      tbnManageTerms.Visible = TELLERASettings.LicenseKeys.Contains(LicenseKey.AcademicBook)

      tbnAcademicBook.Enabled = TELLERAUser.Type = UserType.SysAdmin OrElse gintProcesses.Contains(Common.Constants.SecurityProcess.[CampusAcademicBook])
      tbnAcademicBrowser.Enabled = TELLERAUser.Type = UserType.SysAdmin OrElse gintProcesses.Contains(Common.Constants.SecurityProcess.[CampusAcademicBrowser])
      tbnManageTerms.Enabled = TELLERAUser.Type = UserType.SysAdmin OrElse gintProcesses.Contains(Common.Constants.SecurityProcess.[CampusEditTerms])

      ' Always hidden and disabled here, whatever text was set above.
      tbnCheckInStatus.Visible = False
      tbnCheckInStatus.Enabled = False

      tbnBookingCheckIn.Visible = TELLERASettings.LicenseKeys.Contains(LicenseKey.BookingCheckIn)
      tbnBookingCheckIn.Enabled = TELLERAUser.Type = UserType.SysAdmin OrElse gintProcesses.Contains(Common.Constants.SecurityProcess.[CheckInBooking])

      tbnHotelingWizard.Visible = TELLERASettings.LicenseKeys.Contains(LicenseKey.Hoteling)
      ' The Hoteling Wizard is gated by the OpenReservationWizard right, not a right of its own.
      tbnHotelingWizard.Enabled = TELLERAUser.Type = UserType.SysAdmin OrElse gintProcesses.Contains(Common.Constants.SecurityProcess.[OpenReservationWizard])

      tbnServiceManagement.Visible = TELLERASettings.LicenseKeys.Contains(LicenseKey.ServiceManagement)
      tbnServiceManagement.Enabled = TELLERAUser.Type = UserType.SysAdmin OrElse gintProcesses.Contains(Common.Constants.SecurityProcess.[ManageServices])

      ' Needs email switched on plus one mail route. For example, UseEmail True with neither
      ' Outlook nor Lotus Notes and an empty SMTPServer leaves the button disabled.
      tbnEmail.Enabled = TELLERASettings.UseEmail AndAlso
                         (TELLERAUser.UseOutlook OrElse TELLERAUser.UseLotusNotes OrElse TELLERAUser.SMTPServer <> String.Empty)

      ' The dashboard flags use TELLERAUser.SecurityAccess rather than gintProcesses, and SysAdmin
      ' type is not tested separately.
      Dim blnNotificationRules As Boolean = TELLERAUser.NotificationRulesExist
      Dim blnTELLERAMessages As Boolean = TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.ViewTELLERAMessages)
      Dim blnWebUser As Boolean = TELLERASettings.WebUserLimit > 0 AndAlso TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[DefineEditWebUsers])
      ' Questionnaires count when either the license or any web user allowance exists, but the
      ' DefineEditWebUsers right is always needed.
      Dim blnQuestionnaires As Boolean =
          (TELLERASettings.LicenseKeys.Contains(LicenseKey.Questionnaires) OrElse TELLERASettings.WebUserLimit > 0) AndAlso
          TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[DefineEditWebUsers])
      Dim blnWaitlist As Boolean = TELLERAUser.WaitListStatusesExist AndAlso
                                   TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.ProcessWaitList)
      Dim blnReconfirm As Boolean = TELLERAUser.ReconfirmStatusesExist AndAlso
                                    TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.ProcessReconfirm)
      Dim blnUseNextGenAsp As Boolean = TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.SetTELLERANextPreference)
      Dim blnShowFlaggedReservations As Boolean =
          TELLERASettings.LicenseKeys.Contains(LicenseKey.AcademicBook) AndAlso
          TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[OpenReservationWizard]) AndAlso
          TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.Flagging)

      ' Any one flag enables the dashboard. For example, a user whose only match is a wait-list
      ' status plus the ProcessWaitList right still gets it enabled.
      tbnDashboard.Enabled = blnNotificationRules OrElse
                             blnTELLERAMessages OrElse
                             blnWebUser OrElse
                             blnQuestionnaires OrElse
                             blnWaitlist OrElse
                             blnReconfirm OrElse
                             blnUseNextGenAsp OrElse blnShowFlaggedReservations

      ' Plug-in buttons show only when their DLL is in the startup folder, named as the Open
      ' methods load it. Custom Reports and Phone Activity need only the file; the others also
      ' need a license key, and TMS and Polycom also need a right.
      If File.Exists(Application.StartupPath & "\TELLERA.CustomReports.dll") Then
        tbnCustomReports.Visible = True
      Else
        tbnCustomReports.Visible = False
      End If

      If TELLERASettings.LicenseKeys.Contains(LicenseKey.TelleraGlance) AndAlso TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[AllowTELLERARoomSignAdministration]) Then
        tbnTELLERAGlance.Visible = True
      Else
        tbnTELLERAGlance.Visible = False
      End If

      If TELLERASettings.LicenseKeys.Contains(LicenseKey.CCProcessing) AndAlso
         File.Exists(Application.StartupPath & "\TELLERA.CCProcessing.dll") Then
        tbnCCProcessing.Visible = True
      Else
        tbnCCProcessing.Visible = False
      End If

      If File.Exists(Application.StartupPath & "\TELLERA.PhoneActivity.dll") Then
        tbnPhoneActivity.Visible = True
      Else
        tbnPhoneActivity.Visible = False
      End If

      If TELLERASettings.LicenseKeys.Contains(LicenseKey.CiscoTMSActivity) AndAlso
         File.Exists(Application.StartupPath & "\TELLERA.CiscoTMSActivity.dll") AndAlso
         TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.TMSActivity) Then
        tbnTMSActivity.Visible = True
      Else
        tbnTMSActivity.Visible = False
      End If

      If TELLERASettings.LicenseKeys.Contains(LicenseKey.BTActivity) AndAlso
         File.Exists(Application.StartupPath & "\TELLERA.BTActivity.dll") Then
        tbnBTActivity.Visible = True
      Else
        tbnBTActivity.Visible = False
      End If

      If TELLERASettings.LicenseKeys.Contains(LicenseKey.CiscoActivity) AndAlso
         File.Exists(Application.StartupPath & "\TELLERA.CiscoActivity.dll") Then
        tbnCiscoActivity.Visible = True
      Else
        tbnCiscoActivity.Visible = False
      End If

      If TELLERASettings.LicenseKeys.Contains(LicenseKey.PolycomActivity) AndAlso
         File.Exists(Application.StartupPath & "\TELLERA.PolycomActivity.dll") AndAlso
         TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.PolycomActivity) Then
        tbnPolycomActivity.Visible = True
      Else
        tbnPolycomActivity.Visible = False
      End If

      If TELLERASettings.LicenseKeys.Contains(LicenseKey.AttendanceTracker) AndAlso
         File.Exists(Application.StartupPath & "\TELLERA.AttendanceTracker.dll") Then
        tbnAttendanceTracker.Visible = True
      Else
        tbnAttendanceTracker.Visible = False
      End If

      ' External Service is gated by a settings flag instead of a license key.
      If TELLERASettings.CategoryShowExternalService AndAlso
         File.Exists(Application.StartupPath & "\TELLERA.ESPActivity.dll") Then
        tbnESPActivity.Visible = True
      Else
        tbnESPActivity.Visible = False
      End If

      ' Applies the user's saved layout: one row per button, giving a Hide flag and a target
      ' ToolbarIndex.
      Dim DV As DataView = Common.List.ToolbarButtons(TELLERAUser.ID)
      Dim intIndex As Integer
      ' Count converts to Boolean, so any nonzero count is True. An empty view leaves the default
      ' order.
      If DV.Count Then
        Dim DRV As DataRowView
        For Each DRV In DV
          intIndex = 0
          For Each tbnTool In tbrTool.Items
            ' Items with empty text are never matched but still count in intIndex. Saved
            ' ToolbarIndex values are therefore positions among all items.
            If tbnTool.Text <> String.Empty Then
              If tbnTool.Text = DRV("ToolbarButton") Then
                ' A nonzero Hide hides the button in place. Otherwise the button is moved to its
                ' saved position.
                If Not DRV("Hide") = 0 Then
                  tbnTool.Visible = False
                Else
                  ' Example with items A, B, C and a row for C with ToolbarIndex 0: C is found at
                  ' intIndex 2, removed to leave A, B, and inserted at 0 to give C, A, B. Each
                  ' move shifts the items in between by one, so rows applied later can displace
                  ' buttons placed earlier.
                  If DRV("ToolbarIndex") = intIndex Then Exit For
                  tbrTool.Items.RemoveAt(intIndex)
                  tbrTool.Items.Insert(DRV("ToolbarIndex"), tbnTool)
                End If
                ' Leaving the inner loop right after a match is required. The collection was just
                ' changed, so continuing the For Each would fail, and each row affects only one
                ' button.
                Exit For
              End If
            End If
            intIndex += 1
          Next
        Next
      End If

      ' Shown only after visibility and order are final.
      tbrTool.Visible = True

    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Loads the assembly by name, finds the form type by full name and creates it with its
  ''' parameterless constructor. GetType returns Nothing when the type is absent, so CreateInstance
  ''' throws ArgumentNullException, reported below as an invalid module. A missing assembly or a
  ''' non-Form type goes to ErrorHandler instead. Each call opens a new window.
  ''' </summary>
  Private Sub OpenCustomReports()
    Try
      Dim frm As Form
      Dim obj = System.Reflection.Assembly.Load("TELLERA.CustomReports")
      Dim objType = obj.GetType("TELLERA.CustomReports.frmCustomMain")
      frm = Activator.CreateInstance(objType)
      frm.MdiParent = Me
      frm.Show()

    Catch arex As ArgumentNullException
      MessageBox.Show("Custom Reports module is invalid and needs to be upgraded.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Shows GlanceInstance as an MDI child and brings it to the front. An ArgumentNullException from
  ''' it gets the invalid-module message; anything else goes to ErrorHandler.
  ''' </summary>
  Private Sub OpenTELLERAGlanceSettings()
    Try
      GlanceInstance.MdiParent = Me
      GlanceInstance.Show()
      GlanceInstance.BringToFront()
    Catch arex As ArgumentNullException
      MessageBox.Show("TELLERA Glance module is invalid and needs to be upgraded.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Same load-and-show pattern as OpenCustomReports, looking for type frmCustomMain in the
  ''' TELLERA.CCProcessing namespace.
  ''' </summary>
  Private Sub OpenCCProcessing()
    Try
      Dim frm As Form
      Dim obj = System.Reflection.Assembly.Load("TELLERA.CCProcessing")
      Dim objType = obj.GetType("TELLERA.CCProcessing.frmCustomMain")
      frm = Activator.CreateInstance(objType)
      frm.MdiParent = Me
      frm.Show()

    Catch arex As ArgumentNullException
      MessageBox.Show("Credit Card Processing module is invalid and needs to be upgraded.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Same load-and-show pattern for TELLERA.PhoneActivity; its toolbar button appears whenever that
  ''' DLL exists.
  ''' </summary>
  Private Sub OpenPhoneActivity()
    Try
      Dim frm As Form
      Dim obj = System.Reflection.Assembly.Load("TELLERA.PhoneActivity")
      Dim objType = obj.GetType("TELLERA.PhoneActivity.frmPhoneActivityMain")
      frm = Activator.CreateInstance(objType)
      frm.MdiParent = Me
      frm.Show()

    Catch arex As ArgumentNullException
      MessageBox.Show("Phone Activity module is invalid and needs to be upgraded.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Same pattern for TELLERA.CiscoTMSActivity, whose button also needs the TMSActivity right.
  ''' </summary>
  Private Sub OpenTMSActivity()
    Try
      Dim frm As Form
      Dim obj = System.Reflection.Assembly.Load("TELLERA.CiscoTMSActivity")
      Dim objType = obj.GetType("TELLERA.CiscoTMSActivity.frmTMSActivityMain")
      frm = Activator.CreateInstance(objType)
      frm.MdiParent = Me
      frm.Show()

    Catch arex As ArgumentNullException
      MessageBox.Show("Cisco TMS Activity module is invalid and needs to be upgraded.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Same pattern for TELLERA.BTActivity.
  ''' </summary>
  Private Sub OpenBTActivity()
    Try
      Dim frm As Form
      Dim obj = System.Reflection.Assembly.Load("TELLERA.BTActivity")
      Dim objType = obj.GetType("TELLERA.BTActivity.frmBTActivityMain")
      frm = Activator.CreateInstance(objType)
      frm.MdiParent = Me
      frm.Show()

    Catch arex As ArgumentNullException
      MessageBox.Show("BT Activity module is invalid and needs to be upgraded.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Same pattern for TELLERA.CiscoActivity.
  ''' </summary>
  Private Sub OpenCiscoActivity()
    Try
      Dim frm As Form
      Dim obj = System.Reflection.Assembly.Load("TELLERA.CiscoActivity")
      Dim objType = obj.GetType("TELLERA.CiscoActivity.frmCiscoActivityMain")
      frm = Activator.CreateInstance(objType)
      frm.MdiParent = Me
      frm.Show()

    Catch arex As ArgumentNullException
      MessageBox.Show("Cisco Activity module is invalid and needs to be upgraded.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Same pattern for TELLERA.PolycomActivity, whose button also needs the PolycomActivity right.
  ''' </summary>
  Private Sub OpenPolycomActivity()
    Try
      Dim frm As Form
      Dim obj = System.Reflection.Assembly.Load("TELLERA.PolycomActivity")
      Dim objType = obj.GetType("TELLERA.PolycomActivity.frmPolycomActivityMain")
      frm = Activator.CreateInstance(objType)
      frm.MdiParent = Me
      frm.Show()

    Catch arex As ArgumentNullException
      MessageBox.Show("Polycom Activity module is invalid and needs to be upgraded.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

End Class
