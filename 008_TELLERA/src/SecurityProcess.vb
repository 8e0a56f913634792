''' <summary>
''' Builds the in-memory catalogue of menus, submenus and entries. Each row carries its form or
''' report, project and SecurityProcess ID. Which rows exist depends on the licenses, settings and
''' user type read from Common.Globals when the catalogue is built.
''' </summary>
Public Class SecurityProcessMenu
#Region "Members"
    ''' <summary>
    ''' Holds the table only for the length of one SecurityProcesses call. It is Nothing before and
    ''' after.
    ''' </summary>
    Private dtbProcess As DataTable
#End Region
#Region "Methods"
    ''' <summary>
    ''' Returns a new view over a freshly built table, sorted into menu order, or Nothing if
    ''' building it fails.
    ''' </summary>
    Public Function SecurityProcesses() As DataView
        ' The view starts with no Table and gets one only after every row is in place. It is
        ' declared outside the Try because VB does not let a Finally block see variables declared
        ' inside the Try, and Finally has to clear this reference on both the success path and the
        ' failure path.
        Dim dvwProcess As New DataView
        Try
            ' A new table is made on every call, so rows never build up across calls. Licenses,
            ' user type and settings are read afresh each time, and the view returned reflects
            ' them as they were at this moment.
            dtbProcess = Nothing
            ' Each call builds its own DataTable, so a view handed out by an earlier call keeps
            ' the table it was given and is not changed by later calls. The TableName "Processes"
            ' is used neither by the column lookups nor by the sort in this class.
            dtbProcess = New DataTable("Processes")
            ' The column names are used as strings by AddSecurityProcess and by the sort below, so
            ' a rename must change all of them.
            dtbProcess.Columns.Add("ID", System.Type.GetType("System.Int32"))
            ' Menu holds CInt of a MenuRoot member, 0 to 5. Every call in AddProcesses passes a
            ' menu, named or by position, so no row built here has DBNull in this column. It is
            ' the first sort key and groups every row under its top menu.
            dtbProcess.Columns.Add("Menu", System.Type.GetType("System.Int32"))
            ' SubMenu holds CInt of the submenu enum that belongs to the row's own Menu, so the
            ' same number means different things under different menus. Only the six root calls
            ' leave it out, which keeps those rows DBNull here and first within their menu.
            dtbProcess.Columns.Add("SubMenu", System.Type.GetType("System.Int32"))
            ' ItemSequence orders entries inside one submenu. Gaps do no harm because the sort
            ' only compares values. For example, Reservations > Other uses 0, 2, 3, 4, 5 and 6,
            ' and 1 is never filled.
            dtbProcess.Columns.Add("ItemSequence", System.Type.GetType("System.Int32"))
            ' Description is the caption text and is written on every row, headers included. Many
            ' entries do not take it from a literal. It is computed from a title setting or from
            ' GetReportType at the moment the row is built.
            dtbProcess.Columns.Add("Description", System.Type.GetType("System.String"))
            ' Form and Report are the two names an entry can carry. A row may set one of them, as
            ' Confirmations sets only a report. It may set both, as Query Builder does, or
            ' neither, as Registration and Everyday User Reservations do. DBNull in this column is
            ' the only sign that a row names no form.
            dtbProcess.Columns.Add("Form", System.Type.GetType("System.String"))
            dtbProcess.Columns.Add("Report", System.Type.GetType("System.String"))
            ' Project is stored exactly as passed. The calls below use Reservations, Reports,
            ' Billing, Configuration, Campus, Glance, SystemAdministration, Common.BaseObjects and
            ' License, and no check is made against any list.
            dtbProcess.Columns.Add("Project", System.Type.GetType("System.String"))
            ' OpenMultiple is written on every row. Only three calls pass True: Reservation
            ' Wizard, Academic Browser and Academic Book. Two Campus report rows pass False
            ' explicitly, and every other row takes the default.
            dtbProcess.Columns.Add("OpenMultiple", System.Type.GetType("System.Boolean"))
            ' ConstructorRequired is also written on every row. No call in AddProcesses passes
            ' this argument, by name or by position, so every row built by this class holds False
            ' here.
            dtbProcess.Columns.Add("ConstructorRequired", System.Type.GetType("System.Boolean"))
            ' LabelTextType stores the integer value of a Common.Constants.LabelTextType member,
            ' as an Int32 column. Calls choose members such as Room, Rooms, Group, Groups,
            ' Buildings or BillingReferences. The singular and plural members are separate values,
            ' so a row's choice between them is stored exactly as passed.
            dtbProcess.Columns.Add("LabelTextType", System.Type.GetType("System.Int32"))

            ' Must run after the columns exist, because AddSecurityProcess writes to them by name.
            AddProcesses()

            ' The table is attached only after AddProcesses has returned. The view therefore sees
            ' the complete set of rows at once, including the partial set left behind when
            ' AddProcesses stopped early on an error it caught itself.
            dvwProcess.Table = dtbProcess
            ' The view's sort is what builds the menu tree, so AddProcesses may add rows in any
            ' order. A row with only Menu set is a top-level menu. A row with Menu and SubMenu but
            ' no ItemSequence is a submenu header. A row with all three is an entry. An ascending
            ' DataView sort puts DBNull before any value, so each header comes just ahead of its
            ' own rows. For example, under Reports: (1, null, null) Reports, then (1, 0, null)
            ' Daily, then (1, 0, 0) the first Daily report, then (1, 1, null) Sales.
            dvwProcess.Sort = "Menu, SubMenu, ItemSequence"
            ' No RowFilter is set, so the returned view exposes every row in the table: root
            ' menus, submenu headers and openable entries alike. The only thing that tells these
            ' kinds apart is which of Menu, SubMenu and ItemSequence are DBNull.
            Return dvwProcess
        Catch ex As Exception
            ' Callers get Nothing here if building the table or view fails, and must allow for
            ' that.
            Common.Globals.Functions.ErrorHandler(ex)
            ' ErrorHandler runs before Nothing is returned, and Finally still clears both
            ' references afterwards. This Catch sees failures from creating the table, adding
            ' columns or setting Table and Sort. It does not see failures inside AddProcesses,
            ' because that method catches its own exceptions and returns normally.
            Return Nothing
        Finally
            ' The Return value is taken before Finally runs, so clearing these references does not
            ' take the view from the caller. The view keeps the table through its Table property.
            ' Clearing the field means AddSecurityProcess has a table to write to only while
            ' SecurityProcesses is running.
            dtbProcess = Nothing
            dvwProcess = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Appends one row to dtbProcess, and must only run while SecurityProcesses has the table open.
    ''' Some calls pass arguments by position. That order is Menu, SubMenu, ItemSequence, ID,
    ''' Description, Form, Report, Project, OpenMultiple, ConstructorRequired, LabelTextType. Moving
    ''' or inserting a parameter would silently shift the values of those positional calls.
    ''' </summary>
    Private Sub AddSecurityProcess(Optional ByVal intMenu As Integer = -9999, _
                                        Optional ByVal intSubMenu As Integer = -9999, _
                                        Optional ByVal intItemSequence As Integer = -9999, _
                                        Optional ByVal intID As Common.Constants.SecurityProcess = -9999, _
                                        Optional ByVal strDescription As String = Nothing, _
                                        Optional ByVal strForm As String = Nothing, _
                                        Optional ByVal strReport As String = Nothing, _
                                        Optional ByVal strProject As String = Nothing, _
                                        Optional ByVal blnOpenMultiple As Boolean = False, _
                                        Optional ByVal blnConstructorRequired As Boolean = False, _
                                        Optional ByVal intLabelTextType As Common.Constants.LabelTextType = Nothing)
        ' If dtbProcess is Nothing, as it is whenever SecurityProcesses is not running, NewRow
        ' throws a NullReferenceException. The Catch below reports it, and no row is added
        ' anywhere.
        Try
            ' The new row joins the table only at Rows.Add. If any assignment before that throws,
            ' the row is discarded.
            Dim dtrProcess As DataRow = dtbProcess.NewRow
            ' Description, OpenMultiple, Project and ConstructorRequired are assigned without any
            ' check, unlike the key columns below. These four columns are set on every row, to the
            ' argument given or to its default.
            dtrProcess("Description") = strDescription
            dtrProcess("OpenMultiple") = blnOpenMultiple
            dtrProcess("Project") = strProject
            dtrProcess("ConstructorRequired") = blnConstructorRequired

            ' -9999 means "argument not given", so the column stays DBNull, and -9999 itself can
            ' never be stored in ID, Menu, SubMenu or ItemSequence. intID:=Nothing is not the same
            ' as leaving intID out. Nothing for an enum is its zero value, so the row gets ID 0
            ' rather than DBNull. The dashboard and all System Administration entries rely on that
            ' and hold ID 0.
            If intID <> -9999 Then dtrProcess("ID") = intID
            ' Every call in this file passes intMenu, so this branch is always taken here. The
            ' -9999 test matters only for a call that leaves the menu out, which would produce a
            ' row with Menu DBNull that sorts ahead of every root.
            If intMenu <> -9999 Then dtrProcess("Menu") = intMenu
            ' Only the six root calls omit intSubMenu. For example, intMenu:=1 alone gives the key
            ' (1, DBNull, DBNull), which is the Reports root row.
            If intSubMenu <> -9999 Then dtrProcess("SubMenu") = intSubMenu
            ' 0 is a real sequence, distinct from the -9999 default. intItemSequence:=0 stores 0,
            ' which sorts after the header's DBNull and before 1. Leaving the argument out turns
            ' the row into a header instead.
            If intItemSequence <> -9999 Then dtrProcess("ItemSequence") = intItemSequence
            ' VB's string = and <> treat Nothing and "" as equal. So passing strForm:=String.Empty
            ' or strReport:=String.Empty leaves the column DBNull, exactly as if the argument were
            ' left out. A caller cannot store an empty string in Form or Report.
            If strForm <> Nothing Then dtrProcess("Form") = strForm
            ' For example, Confirmations passes only strReport:="Confirmation", so Report holds
            ' that name and Form stays DBNull. Query Builder passes both a form and a report, and
            ' both columns are filled.
            If strReport <> Nothing Then dtrProcess("Report") = strReport
            ' This column is written on every row, unlike the ones above. The parameter's default
            ' is Nothing, so a row that passes no label type holds 0, never DBNull.
            dtrProcess("LabelTextType") = intLabelTextType
            ' The table has no primary key and no unique constraint. Rows.Add therefore accepts
            ' rows that repeat an ID, or repeat the whole Menu, SubMenu, ItemSequence key. Several
            ' calls below depend on that, such as the two Invoicing rows and the billing reports
            ' listed under both Billing and Reports.
            dtbProcess.Rows.Add(dtrProcess)
        Catch ex As Exception
            ' A failing row is reported and dropped, and AddProcesses goes on with the next call.
            ' The catalogue can therefore come back with single entries missing, rather than
            ' failing as a whole.
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Adds every row of the catalogue. Call order does not matter, because the view sorts by Menu,
    ''' SubMenu and ItemSequence. Only the If conditions decide which rows exist.
    ''' </summary>
    Private Sub AddProcesses()
        ' Each call's arguments are evaluated here in AddProcesses before AddSecurityProcess runs.
        ' An exception from GetReportType, a title setting or a license lookup is therefore raised
        ' in this method. It bypasses the Catch in AddSecurityProcess and ends every call after
        ' it, whereas an exception while filling a row drops only that one row.
        Try
            ' Root rows set only Menu and Description, so SubMenu and ItemSequence stay DBNull and
            ' each root sorts ahead of everything under it.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reservations), strDescription:="Reservations")
            ' The Reports root is added unconditionally, but two of its submenus are not. The
            ' Hoteling submenu depends on LogoCode and the Academic submenu on the Campus license,
            ' and each adds its own header inside its condition.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), strDescription:="Reports")
            ' The Billing root has MenuRoot value 2. Reports > Billing, at Menu 1 and SubMenu 5,
            ' is a separate place in the tree even though both hold the same six billing report
            ' entries.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Billing), strDescription:="Billing")
            ' Configuration, value 3, always appears. Its Web, Kiosk and Glance submenus are added
            ' only inside their own blocks further down, and each of those blocks adds its header
            ' and entries together.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), strDescription:="Configuration")
            ' The Academic Planning root depends on the Campus license. The same license check
            ' guards its submenu headers, its entries, the Academic report submenu and the
            ' Academic User Templates entry, and they must stay in agreement.
            If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_TELLERACampus) Then
                ' Campus is 4, so Academic Planning sorts after Configuration (3) and before
                ' System Administration (5) whenever the license lets it appear.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), strDescription:="Academic Planning")
            End If
            ' The System Administration root appears only for administrators. The same check
            ' guards its submenu headers and its entries below. All three checks must change
            ' together, or entries would sort under a menu that does not exist.
            If Common.Globals.Variables.TELLERAUser.Type = Common.Constants.UserType.Administrator Then
                ' SystemAdministration is 5, the highest MenuRoot value, so this root and
                ' everything beneath it sort last in the view.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), strDescription:="System Administration")
            End If

            '####ROOT SUB MENUS####
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reservations), intSubMenu:=CInt(SubMenuReservations.Reservations), strDescription:="Reservations")
            ' Other is 3 in SubMenuReservations. The Hoteling (5) and Academic Import (6) headers
            ' are added later, each under its own license, and sort after this one when present.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reservations), intSubMenu:=CInt(SubMenuReservations.Other), strDescription:="Other")

            ' Daily is 0, the lowest SubMenuReports value, so its header comes directly after the
            ' Reports root row in the sorted view.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Daily), strDescription:="Daily")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Sales), strDescription:="Sales")
            ' Statistics is 2. Its entries below use sequences 0 to 10, with 1 to 3 depending on a
            ' license and 9 used twice.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Statistics), strDescription:="Statistics")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Other), strDescription:="Other")
            ' Exceptions is 4. Its entries start at sequence 1, so no row under this header uses
            ' 0.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Exceptions), strDescription:="Exceptions")
            ' Reports > Billing is SubMenu 5 under Menu 1. Its six entries below repeat Billing >
            ' Reports with the same IDs, report names, forms and projects, so a change to either
            ' list has to be copied to the other.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Billing), strDescription:="Billing")
            ' Queries is 8 and holds only Query Builder at sequence 0. Hoteling (6) and Academic
            ' (7) have lower numbers, so Queries sorts after them whenever they exist, even though
            ' its header is added earlier.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Queries), strDescription:="Queries")
            ' This row has no ItemSequence, so it sorts with the Reports submenu headers. Yet it
            ' carries an ID, a form and a project, so this submenu entry is also openable by
            ' itself. AutomatedReports is 9, so it sorts last among the Reports submenus.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.AutomatedReports), strDescription:="Automated Report Delivery", strForm:="frmAutomatedReportBrowse", strProject:="Configuration", intID:=Common.Constants.SecurityProcess.[DefineEditAutomatedReports])

            ' All four Billing headers are unconditional. Each of them also has at least one
            ' unconditional entry further down, from Billing Worksheet under Invoices to Reprint
            ' Invoices under Other.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Billing), intSubMenu:=CInt(SubMenuBilling.Invoices), strDescription:="Invoices")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Billing), intSubMenu:=CInt(SubMenuBilling.Payments), strDescription:="Payments")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Billing), intSubMenu:=CInt(SubMenuBilling.Reports), strDescription:="Reports")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Billing), intSubMenu:=CInt(SubMenuBilling.Other), strDescription:="Other")

            ' Facilities is 0 under Configuration. Its entries run from 0 to 10. Sequence 3
            ' depends on the Areas license, 8 and 9 on the FloorPlans license and 10 on the
            ' ViewManagement license.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Facilities), strDescription:="Facilities")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Resources), strDescription:="Resources")
            ' This Billing is SubMenu 2 under Configuration (Menu 3), so its key is (3, 2,
            ' DBNull). It is a different row from the Billing root, whose key is (2, DBNull,
            ' DBNull).
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Billing), strDescription:="Billing")
            ' Administration is 3 under Configuration. Its entries use 0 to 9 and leave 5 unused.
            ' Sequence 0 (Categories) and sequence 9 (Reservation Wizard Templates) depend on
            ' licenses.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Administration), strDescription:="Administration")
            ' Other is 4 under Configuration. Sequences 0 to 9 are unconditional, 10 depends on a
            ' license and 11 on the UseCalendarStyles setting.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Other), strDescription:="Other")
            If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_TELLERACampus) Then
                ' These three headers match the three SubMenuTELLERACampus values 0, 1 and 2. They
                ' are added under the same license test as the Campus root and the Campus entries
                ' further down.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Configuration), strDescription:="Configuration")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Courses), strDescription:="Courses")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Reports), strDescription:="Reports")
            End If

            If Common.Globals.Variables.TELLERAUser.Type = Common.Constants.UserType.Administrator Then
                ' Settings, Security and Tools are 0, 1 and 2. The Database header is not added
                ' here. It appears later, only under its own data-access condition.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Settings), strDescription:="Settings")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Security), strDescription:="Security")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Tools), strDescription:="Tools")
            End If

            '####RESERVATIONS####
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reservations), intSubMenu:=CInt(SubMenuReservations.Reservations), intItemSequence:=0, intID:=Common.Constants.SecurityProcess.[OpenReservationWizard], strDescription:="Reservation Wizard", strForm:="frmReservationWizard", strProject:="Reservations", blnOpenMultiple:=True)
            ' In Reservations > Reservations, sequences 0 to 6 are unconditional. Sequence 7
            ' depends on the Services license, and 8 on the web licenses together with a
            ' WebUserLimit above 0.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reservations), intSubMenu:=CInt(SubMenuReservations.Reservations), intItemSequence:=1, intID:=Common.Constants.SecurityProcess.[BrowseReservations], strDescription:="Browser", strForm:="frmBrowse", strProject:="Reservations")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reservations), intSubMenu:=CInt(SubMenuReservations.Reservations), intItemSequence:=2, intID:=Common.Constants.SecurityProcess.[OpenNavigator], strDescription:="Navigator", strForm:="frmReservationOpen", strProject:="Reservations")
            ' The description comes from a configurable title in the settings, read now. A later
            ' change to that title shows only after the catalogue is rebuilt.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reservations), intSubMenu:=CInt(SubMenuReservations.Reservations), intItemSequence:=3, intID:=Common.Constants.SecurityProcess.[DefineEditGroups], strDescription:=Common.Globals.Variables.TELLERASettings.GroupTitlePlural, strForm:="frmGroupBrowse", strProject:="Reservations", intLabelTextType:=Common.Constants.LabelTextType.Groups)
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reservations), intSubMenu:=CInt(SubMenuReservations.Reservations), intItemSequence:=4, intID:=Common.Constants.SecurityProcess.[OpenReservationBook], strDescription:="Reservation Book", strForm:="frmBook", strProject:="Reservations")
            ' Calendar and Resource Calendar both open frmBrowseCalendar. Only their IDs and
            ' captions differ, so the form name alone does not tell which of the two entries a row
            ' stands for.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reservations), intSubMenu:=CInt(SubMenuReservations.Reservations), intItemSequence:=5, intID:=Common.Constants.SecurityProcess.[CalendarInquiry], strDescription:="Calendar", strForm:="frmBrowseCalendar", strProject:="Reservations")
            ' Resource Calendar at 6 is the last unconditional entry in this submenu. The entries
            ' at 7 and 8 depend on the conditions described above.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reservations), intSubMenu:=CInt(SubMenuReservations.Reservations), intItemSequence:=6, intID:=Common.Constants.SecurityProcess.[ResourceCalendarInquiry], strDescription:="Resource Calendar", strForm:="frmBrowseCalendar", strProject:="Reservations")
            If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_Services) Then
                ' Sequence 7 is filled only with the Services license. Otherwise the web row at 8
                ' follows Resource Calendar at 6 directly.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reservations), intSubMenu:=CInt(SubMenuReservations.Reservations), intItemSequence:=7, intID:=Common.Constants.SecurityProcess.[ManageServices], strDescription:="Manage Services", strForm:="frmManageServices", strProject:="Reservations")
            End If

            ' Each flag below is worked out in full before the If. Every SecurityAccess call runs
            ' even when an earlier flag is already True. Notification rules alone need no
            ' permission check.
            Dim dashboardNotificationsExist As Boolean = Common.Globals.Variables.TELLERAUser.NotificationRulesExist
            ' This flag is the permission alone. Unlike the unconfirmed-bookings and exceptions
            ' flags, it depends on no license and on no WebUserLimit.
            Dim dashboardReservationSecurity As Boolean = Common.Globals.Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.DashboardReservations)
            ' Unconfirmed bookings count only when there are web users (WebUserLimit above 0) and
            ' the user has that dashboard permission.
            Dim unconfirmedBookings As Boolean = Common.Globals.Variables.TELLERASettings.WebUserLimit > 0 AndAlso Common.Globals.Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.DashboardUnconfirmedBookings)
            ' The parentheses matter here. Either the BookingGrid license or a WebUserLimit above
            ' 0 is enough, but the permission is required in both cases.
            Dim dashboardExceptions As Boolean = (Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_BookingGrid) OrElse Common.Globals.Variables.TELLERASettings.WebUserLimit > 0) AndAlso Common.Globals.Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.DashboardExceptions)
            ' AndAlso stops early, so SecurityAccess for WaitListStatusBrowse is called only when
            ' WaitListStatusesExist is True. A user for whom no wait-list statuses exist gets
            ' False here without any permission lookup.
            Dim dashboardInterimStatus As Boolean = Common.Globals.Variables.TELLERAUser.WaitListStatusesExist AndAlso Common.Globals.Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.WaitListStatusBrowse)
            ' The same pattern as the line above, for reconfirm statuses and the
            ' ReconfirmStatusBrowse permission. Without reconfirm statuses, that permission is
            ' never asked.
            Dim dashboardTentativeStatus As Boolean = Common.Globals.Variables.TELLERAUser.ReconfirmStatusesExist AndAlso Common.Globals.Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.ReconfirmStatusBrowse)
            ' The services flag checks only the DashboardServices permission. The Manage Services
            ' menu entry needs the Services license, but this flag does not, so on its own it can
            ' make the Dashboard appear without that license.
            Dim dashboardServices As Boolean = Common.Globals.Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.DashboardServices)
            ' The dashboard entry appears when any one of the seven flags is True. With all seven
            ' False, Reservations > Other starts at Email History.
            If dashboardNotificationsExist OrElse dashboardReservationSecurity OrElse unconfirmedBookings OrElse dashboardExceptions OrElse dashboardInterimStatus OrElse dashboardTentativeStatus OrElse dashboardServices Then
                ' intID:=Nothing stores 0, so this entry's visibility is decided by the flags
                ' above, not by a SecurityProcess value. strReport:=String.Empty leaves Report
                ' DBNull.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reservations), intSubMenu:=CInt(SubMenuReservations.Other), intItemSequence:=0, intID:=Nothing, strDescription:="Dashboard", strForm:="frmDashboard", strReport:=String.Empty, strProject:="Reservations")
            End If

            ' Email History, Attendance Entry, Confirmations and Visitors are added without any
            ' condition. Only Dashboard at 0 and Booking Check In at 6 depend on something.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reservations), intSubMenu:=CInt(SubMenuReservations.Other), intItemSequence:=2, intID:=Common.Constants.SecurityProcess.EmailHistory, strDescription:="Email History", strForm:="frmEmailBrowse", strProject:="Reservations")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reservations), intSubMenu:=CInt(SubMenuReservations.Other), intItemSequence:=3, intID:=Common.Constants.SecurityProcess.AttendanceEntry, strDescription:="Attendance Entry", strForm:="frmAttendanceEntry", strProject:="Reservations")
            ' Confirmations names only a report. Form stays DBNull.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reservations), intSubMenu:=CInt(SubMenuReservations.Other), intItemSequence:=4, intID:=Common.Constants.SecurityProcess.[Confirmations], strDescription:="Confirmations", strReport:="Confirmation", strProject:="Reservations")
            ' Visitors at 5 is the last unconditional entry in Reservations > Other. Without the
            ' BookingCheckIn license the list ends here.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reservations), intSubMenu:=CInt(SubMenuReservations.Other), intItemSequence:=5, intID:=Common.Constants.SecurityProcess.[Visitors], strDescription:="Visitors", strForm:="frmVisitors", strProject:="Reservations")
            If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_BookingCheckIn) Then
                ' Booking Check In takes sequence 6, the highest in Reservations > Other, and like
                ' the Dashboard row it opens a form and stores no report.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reservations), intSubMenu:=CInt(SubMenuReservations.Other), intItemSequence:=6, intID:=Common.Constants.SecurityProcess.[CheckInBooking], strDescription:="Booking Check In", strForm:="frmBookingCheckIn", strReport:=String.Empty, strProject:="Reservations")
            End If

            ' Descriptions of report entries come from GetReportType and are evaluated once, while
            ' the catalogue is built.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Daily), intItemSequence:=0, intID:=Common.Constants.SecurityProcess.EventSchedule, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.EventSchedule), strReport:="EventSchedule", strProject:="Reports")
            ' The stored report name is "Calendar", while the ID and the ReportType member are
            ' EventCalendar. Report names do not always follow the enum member names, so each
            ' string has to be copied exactly as it stands.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Daily), intItemSequence:=1, intID:=Common.Constants.SecurityProcess.[EventCalendar], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.EventCalendar), strReport:="Calendar", strProject:="Reports")
            ' RoomCards passes LabelTextType.Room. It is one of the few Daily report rows that
            ' pass a label type. The others leave the argument out.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Daily), intItemSequence:=2, intID:=Common.Constants.SecurityProcess.[RoomCards], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[RoomCards]), strReport:="RoomCards", strProject:="Reports", intLabelTextType:=Common.Constants.LabelTextType.Room)
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Daily), intItemSequence:=3, intID:=Common.Constants.SecurityProcess.ActivitySchedule, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.ActivitySchedule), strReport:="ActivitySchedule", strProject:="Reports")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Daily), intItemSequence:=4, intID:=Common.Constants.SecurityProcess.SetupWorksheet, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.SetupWorksheet), strReport:="SetupWorksheet", strProject:="Reports")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Daily), intItemSequence:=5, intID:=Common.Constants.SecurityProcess.ServiceOrderSchedule, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.ServiceOrderSchedule), strReport:="ServiceOrderSchedule", strProject:="Reports")
            ' ServiceOrderForms stores the report name "ServiceOrders", another row where Report
            ' differs from the name of its ID.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Daily), intItemSequence:=6, intID:=Common.Constants.SecurityProcess.[ServiceOrderForms], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[ServiceOrderForms]), strReport:="ServiceOrders", strProject:="Reports")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Daily), intItemSequence:=7, intID:=Common.Constants.SecurityProcess.BanquetEventOrder, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.BanquetEventOrder), strReport:="BanquetEventOrder", strProject:="Reports")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Daily), intItemSequence:=8, intID:=Common.Constants.SecurityProcess.ResourceSchedule, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.ResourceSchedule), strReport:="ResourceSchedule", strProject:="Reports")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Daily), intItemSequence:=9, intID:=Common.Constants.SecurityProcess.ServiceOrderChangeReport, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.ServiceOrderChangeReport), strReport:="ServiceOrderChangeReport", strProject:="Reports")
            ' AttendeeVisitorReport at 10 is the last unconditional Daily entry. Only the
            ' ProductionAreas entry at 11 can follow it.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Daily), intItemSequence:=10, intID:=Common.Constants.SecurityProcess.[AttendeeVisitorReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[AttendeeVisitorReport]), strReport:="AttendeeVisitorReport", strProject:="Reports")
            ' Sequence 11 exists only with the ProductionAreas license. The Daily list otherwise
            ' ends at 10.
            If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_ProductionAreas) Then
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Daily), intItemSequence:=11, intID:=Common.Constants.SecurityProcess.ProductionAreaReport, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.ProductionAreaReport), strReport:="ProductionAreaReport", strProject:="Reports")
            End If

            'Sales
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Sales), intItemSequence:=0, intID:=Common.Constants.SecurityProcess.SalesByGroupType, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.SalesByGroupType), strReport:="SalesbyGroupType", strProject:="Reports", intLabelTextType:=Common.Constants.LabelTextType.Group)
            ' The Sales entries run from 0 to 8 with no gaps and no license checks. The first two,
            ' by group type and by group, pass LabelTextType.Group.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Sales), intItemSequence:=1, intID:=Common.Constants.SecurityProcess.SalesByGroup, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.SalesByGroup), strReport:="SalesbyGroup", strProject:="Reports", intLabelTextType:=Common.Constants.LabelTextType.Group)
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Sales), intItemSequence:=2, intID:=Common.Constants.SecurityProcess.SalesByCategory, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.SalesByCategory), strReport:="SalesbyCategory", strProject:="Reports")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Sales), intItemSequence:=3, intID:=Common.Constants.SecurityProcess.SalesByResource, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.SalesByResource), strReport:="SalesbyResource", strProject:="Reports")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Sales), intItemSequence:=4, intID:=Common.Constants.SecurityProcess.SalesByReservation, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.SalesByReservation), strReport:="SalesbyReservation", strProject:="Reports")
            ' This row passes LabelTextType.BillingReference, the singular member. The Invalid
            ' Billing References row under Exceptions passes the plural BillingReferences, and the
            ' two are separate values.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Sales), intItemSequence:=5, intID:=Common.Constants.SecurityProcess.SalesByBillingReference, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.SalesByBillingReference), strReport:="SalesbyBillingReference", strProject:="Reports", intLabelTextType:=Common.Constants.LabelTextType.BillingReference)
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Sales), intItemSequence:=6, intID:=Common.Constants.SecurityProcess.SalesByBooking, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.SalesByBooking), strReport:="SalesbyBooking", strProject:="Reports")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Sales), intItemSequence:=7, intID:=Common.Constants.SecurityProcess.StatusChangesByReservation, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.StatusChangesByReservation), strReport:="StatusChangesByReservation", strProject:="Reports")
            ' StatusChangesByBooking at 8 ends the Sales submenu. The two status-change reports
            ' sit in Sales alongside the sales reports, under the same project.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Sales), intItemSequence:=8, intID:=Common.Constants.SecurityProcess.StatusChangesByBooking, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.StatusChangesByBooking), strReport:="StatusChangesByBooking", strProject:="Reports")

            'Statistics
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Statistics), intItemSequence:=0, intID:=Common.Constants.SecurityProcess.RoomStatistics, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.RoomStatistics), strReport:="RoomStatistics", strProject:="Reports", intLabelTextType:=Common.Constants.LabelTextType.Room)
            ' Sequences 1 to 3 exist only with the RoomUtilization license. Without it, Group
            ' Statistics at 4 follows Room Statistics at 0.
            If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_RoomUtilization) Then
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Statistics), intItemSequence:=1, intID:=Common.Constants.SecurityProcess.RoomUtilization, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.RoomUtilization), strReport:="RoomUtilization", strProject:="Reports", intLabelTextType:=Common.Constants.LabelTextType.Room)
                ' The two room utilization reports at 1 and 2 pass LabelTextType.Room, and the
                ' resource report at 3 passes none. All three appear or disappear together with
                ' the license.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Statistics), intItemSequence:=2, intID:=Common.Constants.SecurityProcess.RoomUtilizationByHour, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.RoomUtilizationByHour), strReport:="RoomUtilizationByHour", strProject:="Reports", intLabelTextType:=Common.Constants.LabelTextType.Room)
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Statistics), intItemSequence:=3, intID:=Common.Constants.SecurityProcess.ResourceUtilizationByHour, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.ResourceUtilizationByHour), strReport:="ResourceUtilizationByHour", strProject:="Reports")
            End If
            ' The fixed sequence 4 leaves room for 1 to 3. No later Statistics entry needs
            ' renumbering when the RoomUtilization license is added or removed.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Statistics), intItemSequence:=4, intID:=Common.Constants.SecurityProcess.GroupStatistics, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.GroupStatistics), strReport:="GroupStatistics", strProject:="Reports", intLabelTextType:=Common.Constants.LabelTextType.Group)
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Statistics), intItemSequence:=5, intID:=Common.Constants.SecurityProcess.EventTypeAnalysis, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.EventTypeAnalysis), strReport:="EventTypeAnalysis", strProject:="Reports")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Statistics), intItemSequence:=6, intID:=Common.Constants.SecurityProcess.ReservationSourceAnalysis, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.ReservationSourceAnalysis), strReport:="ReservationSourceAnalysis", strProject:="Reports")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Statistics), intItemSequence:=7, intID:=Common.Constants.SecurityProcess.ResourceStatistics, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.ResourceStatistics), strReport:="ResourceStatistics", strProject:="Reports")
            ' RoomAvailability passes LabelTextType.Room, like Room Statistics at 0 and the room
            ' utilization reports.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Statistics), intItemSequence:=8, intID:=Common.Constants.SecurityProcess.RoomAvailability, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.RoomAvailability), strReport:="RoomAvailability", strProject:="Reports", intLabelTextType:=Common.Constants.LabelTextType.Room)
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Statistics), intItemSequence:=9, intID:=Common.Constants.SecurityProcess.SetupCountAnalysis, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.SetupCountAnalysis), strReport:="SetupCountAnalysis", strProject:="Reports")
            ' This row shares sequence 9 with Setup Count Analysis. The Menu, SubMenu,
            ' ItemSequence sort alone does not settle which of the two comes first.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Statistics), intItemSequence:=9, intID:=Common.Constants.SecurityProcess.SeatOccupancyReport, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.SeatOccupancyReport), strReport:="SeatOccupancyReport", strProject:="Reports")
            ' BenchmarkMetricsReport at 10 ends Statistics. Because two rows share 9, this submenu
            ' holds eleven entries at most, not twelve.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Statistics), intItemSequence:=10, intID:=Common.Constants.SecurityProcess.BenchmarkMetricsReport, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.BenchmarkMetricsReport), strReport:="BenchmarkMetricsReport", strProject:="Reports")

            'Other
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Other), intItemSequence:=1, intID:=Common.Constants.SecurityProcess.CancellationReport, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.CancellationReport), strReport:="CancellationReport", strProject:="Reports")
            ' Reports > Other has only three entries, at 1, 2 and 4. Sequences 0 and 3 are not
            ' used here.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Other), intItemSequence:=2, intID:=Common.Constants.SecurityProcess.CancellationSummary, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.CancellationSummary), strReport:="CancellationSummary", strProject:="Reports")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Other), intItemSequence:=4, intID:=Common.Constants.SecurityProcess.ReservationSummary, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.ReservationSummary), strReport:="ReservationSummary", strProject:="Reports")

            'Exceptions
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Exceptions), intItemSequence:=1, intID:=Common.Constants.SecurityProcess.UndefinedSetups, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.UndefinedSetups), strReport:="UndefinedSetups", strProject:="Reports")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Exceptions), intItemSequence:=2, intID:=Common.Constants.SecurityProcess.[StatusReminderReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[StatusReminderReport]), strReport:="StatusReminders", strProject:="Reports")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Exceptions), intItemSequence:=3, intID:=Common.Constants.SecurityProcess.[WaitListReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[WaitListReport]), strReport:="WaitList", strProject:="Reports")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Exceptions), intItemSequence:=4, intID:=Common.Constants.SecurityProcess.BookingConflictAnalysis, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.BookingConflictAnalysis), strReport:="BookingConflictAnalysis", strProject:="Reports")
            ' BuildingHoursExceptions passes LabelTextType.Building, the singular member. The
            ' Inactive Rooms and Inactive Groups rows below pass the plural Rooms and Groups.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Exceptions), intItemSequence:=5, intID:=Common.Constants.SecurityProcess.BuildingHoursExceptions, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.BuildingHoursExceptions), strReport:="BuildingHoursExceptions", strProject:="Reports", intLabelTextType:=Common.Constants.LabelTextType.Building)
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Exceptions), intItemSequence:=6, intID:=Common.Constants.SecurityProcess.InactiveRooms, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.InactiveRooms), strReport:="InactiveRooms", strProject:="Reports", intLabelTextType:=Common.Constants.LabelTextType.Rooms)
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Exceptions), intItemSequence:=7, intID:=Common.Constants.SecurityProcess.InactiveGroups, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.InactiveGroups), strReport:="InactiveGroups", strProject:="Reports", intLabelTextType:=Common.Constants.LabelTextType.Groups)
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Exceptions), intItemSequence:=8, intID:=Common.Constants.SecurityProcess.InvalidServiceOrders, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.InvalidServiceOrders), strReport:="InvalidServiceOrders", strProject:="Reports")
            ' Invalid Billing References at 9 is the last unconditional Exceptions entry. Without
            ' the BookingGrid license and with WebUserLimit at 0, the submenu ends here.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Exceptions), intItemSequence:=9, intID:=Common.Constants.SecurityProcess.InvalidBillingReferences, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.InvalidBillingReferences), strReport:="InvalidBillingReferences", strProject:="Reports", intLabelTextType:=Common.Constants.LabelTextType.BillingReferences)
            ' This uses the same license-or-web-users test as dashboardExceptions, without the
            ' permission part.
            If Common.Globals.Variables.TELLERASettings.WebUserLimit > 0 OrElse Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_BookingGrid) Then
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Exceptions), intItemSequence:=10, intID:=Common.Constants.SecurityProcess.InactiveWebTemplates, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.InactiveWebTemplates), strReport:="InactiveWebTemplates", strProject:="Reports")
            End If

            'Query
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Queries), intItemSequence:=0, intID:=Common.Constants.SecurityProcess.[DefineEditQueries], strDescription:="Query Builder", strForm:="frmDataExtractionBrowse", strReport:="rptDataExtractionFilters", strProject:="Reservations")
            'Billing
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Billing), intSubMenu:=CInt(SubMenuBilling.Invoices), intItemSequence:=0, intID:=Common.Constants.SecurityProcess.[Invoicing], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.BillingWorksheet), strReport:="BillingWorksheet", strProject:="Billing")
            ' This row and the Billing Worksheet row at sequence 0 both carry the Invoicing ID.
            ' They take their captions from different ReportType members, BillingWorksheet and
            ' Invoice, and name different reports.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Billing), intSubMenu:=CInt(SubMenuBilling.Invoices), intItemSequence:=1, intID:=Common.Constants.SecurityProcess.[Invoicing], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.Invoice), strReport:="Invoicing", strProject:="Billing")
            ' Payment Entry opens a form and names no report. It is the only entry under Billing >
            ' Payments.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Billing), intSubMenu:=CInt(SubMenuBilling.Payments), intItemSequence:=0, intID:=Common.Constants.SecurityProcess.[PaymentsDepositsAdjustments], strDescription:="Payment Entry", strForm:="frmPaymentEntryBrowse", strProject:="Billing")

            ' This list and the Reports > Billing list below are identical except for Menu and
            ' SubMenu. Here the key is (2, 2, n), and there it is (1, 5, n), for the same six
            ' entries.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Billing), intSubMenu:=CInt(SubMenuBilling.Reports), intItemSequence:=0, intID:=Common.Constants.SecurityProcess.AgeingReport, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.AgeingReport), strReport:="AgeingReport", strProject:="Billing")
            ' The caption comes from ReportType.Statement, the singular member, and the report
            ' name is "Statement", while the ID member is Statements.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Billing), intSubMenu:=CInt(SubMenuBilling.Reports), intItemSequence:=1, intID:=Common.Constants.SecurityProcess.[Statements], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.Statement), strReport:="Statement", strProject:="Billing")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Billing), intSubMenu:=CInt(SubMenuBilling.Reports), intItemSequence:=2, intID:=Common.Constants.SecurityProcess.TransactionReport, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.TransactionReport), strReport:="TransactionReport", strProject:="Billing")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Billing), intSubMenu:=CInt(SubMenuBilling.Reports), intItemSequence:=3, intID:=Common.Constants.SecurityProcess.VoidedTransactionReport, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.VoidedTransactionReport), strReport:="VoidedTransactionReport", strProject:="Billing")
            ' Invoice Detail Report is the only entry in this list that opens a form rather than a
            ' report. Its caption is a literal, not a GetReportType result.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Billing), intSubMenu:=CInt(SubMenuBilling.Reports), intItemSequence:=4, intID:=Common.Constants.SecurityProcess.InvoiceDetailReport, strDescription:="Invoice Detail Report", strForm:="frmPrintInvoiceDetail", strProject:="Billing")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Billing), intSubMenu:=CInt(SubMenuBilling.Reports), intItemSequence:=5, intID:=Common.Constants.SecurityProcess.[GeneralLedgerDistribution], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.GeneralLedgerDistribution), strReport:="GeneralLedgerDistribution", strProject:="Billing")

            'Billing Exception
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Billing), intItemSequence:=0, intID:=Common.Constants.SecurityProcess.AgeingReport, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.AgeingReport), strReport:="AgeingReport", strProject:="Billing")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Billing), intItemSequence:=1, intID:=Common.Constants.SecurityProcess.[Statements], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.Statement), strReport:="Statement", strProject:="Billing")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Billing), intItemSequence:=2, intID:=Common.Constants.SecurityProcess.TransactionReport, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.TransactionReport), strReport:="TransactionReport", strProject:="Billing")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Billing), intItemSequence:=3, intID:=Common.Constants.SecurityProcess.VoidedTransactionReport, strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.VoidedTransactionReport), strReport:="VoidedTransactionReport", strProject:="Billing")
            ' As in Billing > Reports, this copy opens frmPrintInvoiceDetail with a literal
            ' caption. It does not name a report.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Billing), intItemSequence:=4, intID:=Common.Constants.SecurityProcess.InvoiceDetailReport, strDescription:="Invoice Detail Report", strForm:="frmPrintInvoiceDetail", strProject:="Billing")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Billing), intItemSequence:=5, intID:=Common.Constants.SecurityProcess.[GeneralLedgerDistribution], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.GeneralLedgerDistribution), strReport:="GeneralLedgerDistribution", strProject:="Billing")

            ' Reprint Invoices at 0 comes first in Billing > Other. The two rows after it both use
            ' sequence 1.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Billing), intSubMenu:=CInt(SubMenuBilling.Other), intItemSequence:=0, intID:=Common.Constants.SecurityProcess.[ReprintAnInvoice], strDescription:="Reprint Invoices", strForm:="frmReprintInvoices", strProject:="Billing")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Billing), intSubMenu:=CInt(SubMenuBilling.Other), intItemSequence:=1, intID:=Common.Constants.SecurityProcess.[VoidAnInvoice], strDescription:="Void Invoices", strForm:="frmVoidInvoice", strProject:="Billing")
            ' This row shares sequence 1 with Void Invoices, so the sort keys do not order the
            ' two.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Billing), intSubMenu:=CInt(SubMenuBilling.Other), intItemSequence:=1, intID:=Common.Constants.SecurityProcess.BrowseTransactions, strDescription:="Browse Transactions", strForm:="frmBrowseTransactions", strProject:="Billing")
            'Configuration
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Facilities), intItemSequence:=0, intID:=Common.Constants.SecurityProcess.[DefineEditRooms], strDescription:=Common.Globals.Variables.TELLERASettings.RoomTitlePlural, strForm:="frmRoomBrowse", strReport:="rptRooms", strProject:="Configuration", intLabelTextType:=Common.Constants.LabelTextType.Rooms)
            ' The Buildings caption is the BuildingTitlePlural setting, read when the catalogue is
            ' built. The row passes LabelTextType.Buildings and names both a form and the
            ' rptBuildings report.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Facilities), intItemSequence:=1, intID:=Common.Constants.SecurityProcess.[DefineEditBuildings], strDescription:=Common.Globals.Variables.TELLERASettings.BuildingTitlePlural, strForm:="frmBuildingBrowse", strReport:="rptBuildings", strProject:="Configuration", intLabelTextType:=Common.Constants.LabelTextType.Buildings)
            ' The caption joins the singular title with " Hours". For example, with
            ' BuildingTitleSingular set to "Site", the caption is "Site Hours".
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Facilities), intItemSequence:=2, intID:=Common.Constants.SecurityProcess.[DefineEditBuildingHours], strDescription:=Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & " Hours", strForm:="frmBuildingHoursBrowse", strProject:="Configuration", intLabelTextType:=Common.Constants.LabelTextType.Buildings)
            If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_Areas) Then
                ' Areas takes sequence 3 and stores the report name "rptViews", the same report
                ' name that Public Views stores at sequence 10.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Facilities), intItemSequence:=3, intID:=Common.Constants.SecurityProcess.[DefineEditAreas], strDescription:=Common.Globals.Variables.TELLERASettings.AreaTitlePlural, strForm:="frmAreaBrowse", strReport:="rptViews", strProject:="Configuration", intLabelTextType:=Common.Constants.LabelTextType.Area)
            End If
            ' The caption joins RoomTitleSingular with " Types". With a singular title of "Space",
            ' for example, the entry reads "Space Types".
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Facilities), intItemSequence:=4, intID:=Common.Constants.SecurityProcess.[DefineEditRoomTypes], strDescription:=Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Types", strForm:="frmRoomTypeBrowse", strReport:="rptRoomTypes", strProject:="Configuration", intLabelTextType:=Common.Constants.LabelTextType.Room)
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Facilities), intItemSequence:=5, intID:=Common.Constants.SecurityProcess.[DefineEditSetupTypes], strDescription:="Setup Types", strForm:="frmSetupTypeBrowse", strReport:="rptSetupTypes", strProject:="Configuration")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Facilities), intItemSequence:=6, intID:=Common.Constants.SecurityProcess.[DefineEditFeatures], strDescription:="Features", strForm:="frmFeatureBrowse", strReport:="rptFeatures", strProject:="Configuration")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Facilities), intItemSequence:=7, intID:=Common.Constants.SecurityProcess.[DefineEditFloors], strDescription:="Floors", strForm:="frmFloorBrowse", strReport:="rptFloors", strProject:="Configuration")

            If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_FloorPlans) Then
                ' Floor Plan Diagrams and Floor Plan Indicators take 8 and 9 under one license, so
                ' either both appear or neither does.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Facilities), intItemSequence:=8, intID:=Common.Constants.SecurityProcess.[DefineEditFloorPlanDiagrams], strDescription:="Floor Plan Diagrams", strForm:="frmFloorPlanDiagramBrowse", strReport:="rptFloorPlanDiagrams", strProject:="Configuration")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Facilities), intItemSequence:=9, intID:=Common.Constants.SecurityProcess.[DefineEditFloorPlanIndicators], strDescription:="Floor Plan Indicators", strForm:="frmFloorPlanIndicatorBrowse", strReport:="rptFloorPlanIndicators", strProject:="Configuration")
            End If

            If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_ViewManagement) Then
                ' Public Views at 10 ends Facilities when the ViewManagement license is present.
                ' Otherwise the list ends at 9, or at 7 when the floor plan license is also
                ' missing.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Facilities), intItemSequence:=10, intID:=Common.Constants.SecurityProcess.[DefineEditPublicViews], strDescription:="Public Views", strForm:="frmViewBrowse", strReport:="rptViews", strProject:="Configuration")
            End If
            ' Configuration > Billing entries run from 0 to 8. Only 6 and 7 depend on a license,
            ' and every entry names both a form and a report.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Billing), intItemSequence:=0, intID:=Common.Constants.SecurityProcess.[DefineEditRateSchedules], strDescription:="Rate Schedules", strForm:="frmRateScheduleBrowse", strReport:="rptRateSchedules", strProject:="Configuration")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Billing), intItemSequence:=1, intID:=Common.Constants.SecurityProcess.[DefineEditRatePlans], strDescription:="Pricing Plans", strForm:="frmRatePlanBrowse", strReport:="rptRatePlans", strProject:="Configuration")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Billing), intItemSequence:=2, intID:=Common.Constants.SecurityProcess.[DefineEditCalculations], strDescription:="Calculations", strForm:="frmCalculationBrowse", strReport:="rptCalculations", strProject:="Configuration")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Billing), intItemSequence:=3, intID:=Common.Constants.SecurityProcess.[DefineEditAccounts], strDescription:="Accounts", strForm:="frmAccountBrowse", strReport:="rptAccounts", strProject:="Configuration")
            ' The Payment Types caption is the PaymentTypeTitlePlural setting, and the row passes
            ' LabelTextType.PaymentType.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Billing), intItemSequence:=4, intID:=Common.Constants.SecurityProcess.[DefineEditPaymentTypes], strDescription:=Common.Globals.Variables.TELLERASettings.PaymentTypeTitlePlural, strForm:="frmPaymentTypeBrowse", strReport:="rptPaymentTypes", strProject:="Configuration", intLabelTextType:=Common.Constants.LabelTextType.PaymentType)
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Billing), intItemSequence:=5, intID:=Common.Constants.SecurityProcess.[DefineEditSalesCategories], strDescription:=Common.Globals.Variables.TELLERASettings.SalesCategoryTitlePlural, strForm:="frmSalesCategoryBrowse", strReport:="rptSalesCategories", strProject:="Configuration", intLabelTextType:=Common.Constants.LabelTextType.Category)
            If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedAPI_Billing_Mivolin) Then
                ' Billing References and PO Numbers take 6 and 7 together under the license
                ' checked above. Without it, Currencies at 8 directly follows the sales categories
                ' row at 5.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Billing), intItemSequence:=6, intID:=Common.Constants.SecurityProcess.[DefineEditBillingReferences], strDescription:=Common.Globals.Variables.TELLERASettings.BillingReferenceTitlePlural, strForm:="frmBillingReferenceBrowse", strReport:="rptBillingReferences", strProject:="Configuration", intLabelTextType:=Common.Constants.LabelTextType.BillingReferences)
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Billing), intItemSequence:=7, intID:=Common.Constants.SecurityProcess.[DefineEditPONumbers], strDescription:=Common.Globals.Variables.TELLERASettings.PONumberTitlePlural, strForm:="frmPONumberBrowse", strReport:="rptPONumbers", strProject:="Configuration", intLabelTextType:=Common.Constants.LabelTextType.PONumber)
            End If
            ' Currencies is unconditional, and with sequence 8 it always ends Configuration >
            ' Billing.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Billing), intItemSequence:=8, intID:=Common.Constants.SecurityProcess.[DefineEditCurrencySymbols], strDescription:="Currencies", strForm:="frmCurrencySymbolBrowse", strReport:="rptCurrencySymbols", strProject:="Configuration")
            ' Categories appears if any one of these six licenses is present.
            If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_Arrangements) OrElse _
               Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_Assets) OrElse _
               Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_Beverage_Menu_Management) OrElse _
               Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_Event_Rentals) OrElse _
               Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_Events) OrElse _
               Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_F_And_B_Management) Then
                ' Categories at 0 is the only conditional entry at the start of Administration.
                ' Without any of the six licenses, Departments at 1 comes first.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Administration), intItemSequence:=0, intID:=Common.Constants.SecurityProcess.[DefineEditCategories], strDescription:="Categories", strForm:="frmCategoryBrowse", strReport:="rptCategories", strProject:="Configuration")
            End If
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Administration), intItemSequence:=1, intID:=Common.Constants.SecurityProcess.[DefineEditDepartments], strDescription:="Departments", strForm:="frmDepartmentBrowse", strReport:="rptDepartments", strProject:="Configuration")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Administration), intItemSequence:=2, intID:=Common.Constants.SecurityProcess.[DefineEditStatusCodes], strDescription:="Statuses", strForm:="frmStatusBrowse", strReport:="rptStatuses", strProject:="Configuration")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Administration), intItemSequence:=3, intID:=Common.Constants.SecurityProcess.[DefineEditNotificationRules], strDescription:="Notification Rules", strForm:="frmNotificationRuleBrowse", strReport:="rptNotificationRules", strProject:="Configuration")
            ' The caption joins GroupTitleSingular with " Notification Rules". For example, a
            ' singular title of "Client" gives "Client Notification Rules".
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Administration), intItemSequence:=4, intID:=Common.Constants.SecurityProcess.[DefineEditGroupNotificationRules], strDescription:=Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " Notification Rules", strForm:="frmGroupNotificationRuleBrowse", strReport:="rptGroupNotificationRules", strProject:="Configuration", intLabelTextType:=Common.Constants.LabelTextType.Group)

            ' Sequence 5 is skipped in Administration, so this row at 6 follows Group Notification
            ' Rules at 4. It opens "frmNoShowNotificationRuleBrowse2" and stores no report.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Administration), intItemSequence:=6, intID:=Common.Constants.SecurityProcess.[DefineEditNoShowNotificationRules], strDescription:="Check-in Notification Rules", strForm:="frmNoShowNotificationRuleBrowse2", strReport:=String.Empty, strProject:="Configuration")
            ' The caption joins RoomTitleSingular with " Card Formats", and the row passes
            ' LabelTextType.Room.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Administration), intItemSequence:=7, intID:=Common.Constants.SecurityProcess.[DefineEditRoomCardFormats], strDescription:=Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Card Formats", strForm:="frmRoomCardFormatBrowse", strReport:="rptRoomCardFormats", strProject:="Configuration", intLabelTextType:=Common.Constants.LabelTextType.Room)
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Administration), intItemSequence:=8, intID:=Common.Constants.SecurityProcess.[DefineEditCalendarFormats], strDescription:="Calendar Formats", strForm:="frmCalendarFormatBrowse", strReport:="rptCalendarFormats", strProject:="Configuration")
            If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_ReservationWizardTemplates) Then
                ' Reservation Wizard Templates at 9 ends Administration when its license is
                ' present. Otherwise Calendar Formats at 8 is last.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Administration), intItemSequence:=9, intID:=Common.Constants.SecurityProcess.[DefineEditReservationWizardTemplates], strDescription:="Reservation Wizard Templates", strForm:="frmReservationWizardTemplateBrowse", strReport:="rptReservationWizardTemplates", strProject:="Configuration")
            End If

            ' Configuration > Other entries 0 to 9 are all unconditional. Each of them names both
            ' a browse form and a report.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Other), intItemSequence:=0, intID:=Common.Constants.SecurityProcess.[DefineEditEventTypes], strDescription:="Event Types", strForm:="frmEventTypeBrowse", strReport:="rptEventTypes", strProject:="Configuration")
            ' The caption joins GroupTitleSingular with " Types", and the row passes
            ' LabelTextType.Group.
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Other), intItemSequence:=1, intID:=Common.Constants.SecurityProcess.[DefineEditGroupTypes], strDescription:=Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " Types", strForm:="frmGroupTypeBrowse", strReport:="rptGroupTypes", strProject:="Configuration", intLabelTextType:=Common.Constants.LabelTextType.Group)
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Other), intItemSequence:=2, intID:=Common.Constants.SecurityProcess.[DefineEditReminderTypes], strDescription:="Reminder Types", strForm:="frmReminderTypeBrowse", strReport:="rptReminderTypes", strProject:="Configuration")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Other), intItemSequence:=3, intID:=Common.Constants.SecurityProcess.[DefineEditCommentTypes], strDescription:="Comment Types", strForm:="frmCommentTypeBrowse", strReport:="rptCommentTypes", strProject:="Configuration")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Other), intItemSequence:=4, intID:=Common.Constants.SecurityProcess.[DefineEditMessages], strDescription:="Messages", strForm:="frmMessageBrowse", strReport:="rptMessages", strProject:="Configuration")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Other), intItemSequence:=5, intID:=Common.Constants.SecurityProcess.[DefineEditHolidays], strDescription:="Special Dates", strForm:="frmHolidayBrowse", strReport:="rptHolidays", strProject:="Configuration")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Other), intItemSequence:=6, intID:=Common.Constants.SecurityProcess.[DefineEditUserDefinedFields], strDescription:="User Defined Fields", strForm:="frmUDFDefinitionBrowse", strReport:="rptUDFDefinitions", strProject:="Configuration")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Other), intItemSequence:=7, intID:=Common.Constants.SecurityProcess.[DefineEditReservationSources], strDescription:="Reservation Sources", strForm:="frmReservationSourceBrowse", strReport:="rptReservationSources", strProject:="Configuration")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Other), intItemSequence:=8, intID:=Common.Constants.SecurityProcess.[DefineEditCancelReasons], strDescription:="Cancel Reasons", strForm:="frmCancelReasonBrowse", strReport:="rptCancelReasons", strProject:="Configuration")
            AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Other), intItemSequence:=9, intID:=Common.Constants.SecurityProcess.[DefineEditAttachmentTypes], strDescription:="Attachment Types", strForm:="frmAttachmentTypeBrowse", strReport:="rptAttachmentTypes", strProject:="Configuration")

            If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_ADPExtension) Then
                ' Word Merge Documents takes 10 under the license checked above, and Calendar
                ' Styles takes 11 under a setting. Either one can appear alone, and the sort still
                ' places 11 after 10.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Other), intItemSequence:=10, intID:=Common.Constants.SecurityProcess.[DefineEditWordMergeDocuments], strDescription:="Word Merge Documents", strForm:="frmWordMergeDocumentBrowse", strReport:="rptWordMergeDocuments", strProject:="Configuration")
            End If
            ' This entry depends on a setting rather than a license.
            If Common.Globals.Variables.TELLERASettings.UseCalendarStyles Then
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Other), intItemSequence:=11, intID:=Common.Constants.SecurityProcess.[DefineEditCalendarStyles], strDescription:="Calendar Styles", strForm:="frmCalendarStyleBrowse", strReport:="rptCalendarStyles", strProject:="Configuration")
            End If

            '####SETTINGS####
            If Common.Globals.Variables.TELLERAUser.Type = Common.Constants.UserType.Administrator Then
                ' Parameters and Manage Saved Reports are the two entries whose project is
                ' Common.BaseObjects. Active Users is the only entry whose project is License.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Settings), intItemSequence:=0, intID:=Nothing, strDescription:="Parameters", strForm:="frmRegistryBrowse", strProject:="Common.BaseObjects")
                ' Registration has neither form nor project, so Form stays DBNull and Project gets
                ' Nothing.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Settings), intItemSequence:=1, intID:=Nothing, strDescription:="Registration")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Settings), intItemSequence:=2, intID:=Nothing, strDescription:="Confirmation Email Subject Line", strForm:="frmConfirmationEmailSubjectLine", strProject:="SystemAdministration")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Settings), intItemSequence:=3, intID:=Nothing, strDescription:="Reservation Wizard Required Fields", strForm:="frmReservationRequiredFields", strProject:="SystemAdministration")

                ' User Templates at 0 and Users at 2 need only the administrator check of this
                ' block. Academic User Templates at 1 needs the Campus license as well.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Security), intItemSequence:=0, intID:=Nothing, strDescription:="User Templates", strForm:="frmUserTemplateBrowse", strReport:="rptUserTemplates", strProject:="SystemAdministration")
                If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_TELLERACampus) Then
                    AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Security), intItemSequence:=1, intID:=Nothing, strDescription:="Academic User Templates", strForm:="frmUserAcademicTemplateBrowse", strReport:="rptUserAcademicTemplates", strProject:="SystemAdministration")
                End If
                AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Security), intItemSequence:=2, intID:=Nothing, strDescription:="Users", strForm:="frmUserBrowse", strReport:="rptUsers", strProject:="SystemAdministration")
                ' This entry belongs to Settings, not Security, even though it is added among the
                ' Security rows. Sequence 6 places it after Settings items 0 to 3, because the
                ' view sorts it and the call order does not matter.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Settings), intItemSequence:=6, intID:=Nothing, strDescription:="Email Settings", strForm:="frmEmailSettings", strProject:="SystemAdministration")
                ' User Security at 3 ends Security. Its row is added after Email Settings, but the
                ' sort keys decide its place, not the call order.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Security), intItemSequence:=3, intID:=Nothing, strDescription:="User Security", strForm:="frmUserSecurity", strProject:="SystemAdministration")

                ' The caption is built from GroupTitleSingular. For example, a title of "Client"
                ' gives "Change Client Wizard". The row passes LabelTextType.Group.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Tools), intItemSequence:=0, intID:=Nothing, strDescription:="Change " & Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " Wizard", strForm:="frmGroupChangeWizard", strProject:="SystemAdministration", intLabelTextType:=Common.Constants.LabelTextType.Group)
                AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Tools), intItemSequence:=1, intID:=Nothing, strDescription:="Change Reservation Wizard", strForm:="frmReservationChangeWizard", strProject:="SystemAdministration")
                ' The caption joins RoomTitleSingular with " Administration Wizard". The
                ' String.Empty report leaves Report DBNull, so this wizard names only a form.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Tools), intItemSequence:=2, intID:=Nothing, strDescription:=Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Administration Wizard", strForm:="frmRoomAdministrationWizard", strReport:=String.Empty, strProject:="SystemAdministration")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Tools), intItemSequence:=3, intID:=Nothing, strDescription:="Manage Saved Reports", strForm:="frmReportSetupMemorized", strProject:="Common.BaseObjects")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Tools), intItemSequence:=4, intID:=Nothing, strDescription:="Override Existing Bookings Utility", strForm:="frmBumpUtility", strProject:="SystemAdministration")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Tools), intItemSequence:=5, intID:=Nothing, strDescription:="Import Reservations Utility", strForm:="frmReservationImportSessionBrowse", strReport:="rptReservationImportSessions", strProject:="SystemAdministration")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Tools), intItemSequence:=6, intID:=Nothing, strDescription:="Active Users", strForm:="frmActiveUsers", strProject:="License")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Tools), intItemSequence:=7, intID:=Nothing, strDescription:="Delete Old Data", strForm:="frmDeleteOldData", strProject:="SystemAdministration")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Tools), intItemSequence:=8, intID:=Nothing, strDescription:="Currency Configuration Wizard", strForm:="frmCurrencyConfigurationWizard", strProject:="SystemAdministration")
                ' Booking Move/Change Status Wizard at 9 is the last unconditional Tools entry.
                ' Sequences 10, 11 and 12 each depend on a separate condition.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Tools), intItemSequence:=9, intID:=Nothing, strDescription:="Booking Move/Change Status Wizard", strForm:="frmBookingMoveChangeStatusWizard", strProject:="SystemAdministration")
                If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_VideoDisplayInterface) Then
                    ' Video Display Interface names only a report, with no form, at Tools sequence
                    ' 10 under its license.
                    AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Tools), intItemSequence:=10, intID:=Nothing, strDescription:="Video Display Interface", strReport:="VideoDisplayInterface", strProject:="SystemAdministration")
                End If

                ' Needs both a minimum database patch number and one of the two licenses. Or
                ' evaluates both Contains calls, and the result is the same as with OrElse.
                If Common.DataAccessComponent.PatchNumber >= 201801260 AndAlso (Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedAPI_Calendaring_AppointmentSubject) Or Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_MultiRoomBooking)) Then
                    ' The patch test comes first, and with AndAlso the two license lookups are
                    ' skipped when PatchNumber is below 201801260. The caption ends with
                    ' RoomTitlePlural, read at build time.
                    AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Tools), intItemSequence:=11, intID:=Nothing, strDescription:="Create Missing Outlook/Google TBD " & Common.Globals.Variables.TELLERASettings.RoomTitlePlural, strForm:="frmCreateCalendaringTBDRooms", strProject:="SystemAdministration")
                End If

                ' The Database submenu header and its three entries are added only under this
                ' combined condition. The header is inside the If so that it never appears empty.
                ' Sequence 2 is unused, and Install Patch still sorts last.
                If Not Common.DataAccessComponent.UseAppFacadeUrl AndAlso Common.DataAccessComponent.IsSQLExpress AndAlso Common.DataAccessComponent.SQLExpressUseOBBEVOSaUser Then
                    AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Database), strDescription:="Database")
                    AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Database), intItemSequence:=0, intID:=Nothing, strDescription:="Back Up Database", strForm:="frmBackupDatabase", strProject:="SystemAdministration")
                    AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Database), intItemSequence:=1, intID:=Nothing, strDescription:="Restore Database", strForm:="frmRestoreDatabase", strProject:="SystemAdministration")
                    AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Database), intItemSequence:=3, intID:=Nothing, strDescription:="Install Patch", strForm:="frmPatch", strProject:="SystemAdministration")
                End If

                ' This flag is read from DataAccessComponent, not from the license list or the
                ' settings. The entry it adds takes Tools sequence 12, after the patch-dependent
                ' row at 11.
                If Common.DataAccessComponent.OBBEVODomain Then
                    AddSecurityProcess(intMenu:=CInt(MenuRoot.SystemAdministration), intSubMenu:=CInt(SubMenuSystemAdministration.Tools), intItemSequence:=12, intID:=Nothing, strDescription:="Copy Bookings Utility (TELLERA Employee Only)", strForm:="frmOBBEVOOnlyCopyBookingsUtility", strProject:="SystemAdministration")
                End If
            End If

            '####WEB####
            If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_TELLERAWebUser) OrElse Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedAPI_Calendaring_AppointmentSubject) Then
                ' The web submenu and most of its entries need either the web-user license or the
                ' calendaring license. Entries tied to everyday users additionally need
                ' WebUserLimit above 0, so with a limit of 0 the header can show with only the
                ' template, menu, intent, text and translation entries.
                If Common.Globals.Variables.TELLERASettings.WebUserLimit > 0 Then
                    ' Sequence 8 follows Manage Services at 7, even though this row is added much
                    ' later. The row has neither form nor report.
                    AddSecurityProcess(intMenu:=CInt(MenuRoot.Reservations), intSubMenu:=CInt(SubMenuReservations.Reservations), intItemSequence:=8, intID:=Common.Constants.SecurityProcess.[WebReservations], strDescription:="Everyday User Reservations", strProject:="Reservations")
                End If
                ' This header is added whenever the web block runs, even when WebUserLimit is 0.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Web), strDescription:="Everyday User Applications")
                ' Everyday Users at 0 needs WebUserLimit above 0. Without it, Process Templates at
                ' 1 is the first entry under this header.
                If Common.Globals.Variables.TELLERASettings.WebUserLimit > 0 Then
                    AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Web), intItemSequence:=0, intID:=Common.Constants.SecurityProcess.[DefineEditWebUsers], strDescription:="Everyday Users", strForm:="frmWebUserBrowse", strReport:="rptWebUsers", strProject:="Configuration")
                End If
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Web), intItemSequence:=1, intID:=Common.Constants.SecurityProcess.[DefineEditWebTemplates], strDescription:="Everyday User Process Templates", strForm:="frmWebTemplateBrowse", strReport:="rptWebTemplates", strProject:="Configuration")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Web), intItemSequence:=2, intID:=Common.Constants.SecurityProcess.[DefineEditWebSecurityTemplates], strDescription:="Everyday User Security Templates", strForm:="frmWebSecurityTemplateBrowse", strReport:="rptWebSecurityTemplates", strProject:="Configuration")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Web), intItemSequence:=3, intID:=Common.Constants.SecurityProcess.[DefineEditWebMenus], strDescription:="Web App Menus", strForm:="frmWebMenuBrowse", strReport:="rptWebMenus", strProject:="Configuration")
                ' Intents reuses the WebTemplateBrowse ID of Everyday User Process Templates, and
                ' it has no report.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Web), intItemSequence:=4, intID:=Common.Constants.SecurityProcess.[DefineEditWebTemplates], strDescription:="Intents", strForm:="frmWebIntentBrowse", strProject:="Configuration")
                ' Help Text at 5 names both a form and a report, like every entry in this block
                ' except Intents.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Web), intItemSequence:=5, intID:=Common.Constants.SecurityProcess.[DefineEditWebText], strDescription:="Help Text", strForm:="frmWebTextBrowse", strReport:="rptWebText", strProject:="Configuration")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Web), intItemSequence:=6, intID:=Common.Constants.SecurityProcess.[DefineEditWebTranslations], strDescription:="Language Translations", strForm:="frmWebTranslationBrowse", strReport:="rptWebTranslations", strProject:="Configuration")
            End If
            '####KIOSK####
            If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_Kiosk) Then
                ' The Kiosk header sits inside the license check, together with the entries it
                ' heads.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Kiosk), strDescription:="Kiosk")
                ' Kiosk Profiles and Kiosk Menus need only the Kiosk license. Only the third Kiosk
                ' entry also depends on the web-user license.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Kiosk), intItemSequence:=0, intID:=Common.Constants.SecurityProcess.[DefineEditKioskProfiles], strDescription:="Kiosk Profiles", strForm:="frmKioskProfileBrowse", strReport:="rptKioskProfiles", strProject:="Configuration")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Kiosk), intItemSequence:=1, intID:=Common.Constants.SecurityProcess.[DefineEditKioskMenus], strDescription:="Kiosk Menus", strForm:="frmKioskMenuBrowse", strReport:="rptKioskMenus", strProject:="Configuration")
                ' With the web-user license, the web block above already lists this same form and
                ' ID as Language Translations. So Kiosk shows it as Web Cultures only when that
                ' license is absent.
                If Not Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_TELLERAWebUser) Then
                    AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Kiosk), intItemSequence:=2, intID:=Common.Constants.SecurityProcess.[DefineEditWebTranslations], strDescription:="Web Cultures", strForm:="frmWebTranslationBrowse", strReport:="rptWebTranslations", strProject:="Configuration")
                End If
            End If

            '#### Glance ####
            If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_Glance) _
                 And (Common.Globals.Variables.TELLERAUser.Type = Common.Constants.UserType.Administrator Or Common.Globals.Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[AllowTELLERARoomSignAdministration])) Then

                ' The If above uses And and Or, which always evaluate both sides. So
                ' SecurityAccess for AllowTELLERARoomSignAdministration is called even without the Glance license
                ' and even for administrators. The Glance submenu appears for administrators, or
                ' for users who hold that one permission. All four entries share the
                ' AllowTELLERARoomSignAdministration ID.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Glance), strDescription:="Room Sign")
                ' The four entries run 0 to 3 under the Room Sign header, and all of them belong
                ' to project Glance and name a form but no report.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Glance), intItemSequence:=0, intID:=Common.Constants.SecurityProcess.[AllowTELLERARoomSignAdministration], strDescription:="Deregister Device", strForm:="frmDeregisterDevice", strProject:="Glance")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Glance), intItemSequence:=1, intID:=Common.Constants.SecurityProcess.[AllowTELLERARoomSignAdministration], strDescription:="Global Settings", strForm:="frmGlobalSettings", strProject:="Glance")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Glance), intItemSequence:=2, intID:=Common.Constants.SecurityProcess.[AllowTELLERARoomSignAdministration], strDescription:="Profiles", strForm:="frmProfileBrowse", strProject:="Glance")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Configuration), intSubMenu:=CInt(SubMenuConfiguration.Glance), intItemSequence:=3, intID:=Common.Constants.SecurityProcess.[AllowTELLERARoomSignAdministration], strDescription:="Room Sign Settings", strForm:="frmCustomMain", strProject:="Glance")

            End If

            '####HOTELING####
            If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_Hoteling) Then
                ' The Hoteling header and its one entry are added together under the Hoteling
                ' license.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reservations), intSubMenu:=CInt(SubMenuReservations.Hoteling), strDescription:="Hoteling")
                ' This row reuses the ReservationWizard ID but sets no form, report or project.
                ' Its text is built from the group title in the settings.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reservations), intSubMenu:=CInt(SubMenuReservations.Hoteling), intItemSequence:=0, intID:=Common.Constants.SecurityProcess.[OpenReservationWizard], strDescription:=Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " Reservation", intLabelTextType:=Common.Constants.LabelTextType.Group)
            End If
            ' The Hoteling reports depend on LogoCode, not on the Hoteling license that controls
            ' the Reservations > Hoteling submenu above. Either set can appear without the other.
            If Common.Globals.Variables.TELLERASettings.LogoCode <> Common.LicenseEnums.LogoCode.TELLERA_NOLOGO_NOHOTELING Then
                ' By position, this is Menu and SubMenu with the next two slots skipped, then
                ' Description. ItemSequence and ID stay DBNull, which makes this the Hoteling
                ' submenu header.
                AddSecurityProcess(CInt(MenuRoot.Reports), CInt(SubMenuReports.Hoteling), , , "Hoteling")
                ' The positional arguments are Menu, SubMenu, ItemSequence 0, ID, Description, an
                ' empty Form, Report, Project, two skipped booleans, and LabelTextType. Form stays
                ' DBNull, so each of these rows names a report, not a form.
                AddSecurityProcess(CInt(MenuRoot.Reports), CInt(SubMenuReports.Hoteling), 0, Common.Constants.SecurityProcess.RoomOccupancySummary, Common.Globals.Functions.GetReportType(Common.Constants.ReportType.RoomOccupancySummary), , "RoomOccupancySummary", "Reports", , , Common.Constants.LabelTextType.Room)
                ' No Hoteling report uses sequence 2, so the list runs 0, 1, then 3 to 9. Each row
                ' here passes an empty slot for the form, so Report is the only name these entries
                ' carry.
                AddSecurityProcess(CInt(MenuRoot.Reports), CInt(SubMenuReports.Hoteling), 1, Common.Constants.SecurityProcess.NoShowReport, Common.Globals.Functions.GetReportType(Common.Constants.ReportType.NoShowReport), , "NoShowReport", "Reports")
                AddSecurityProcess(CInt(MenuRoot.Reports), CInt(SubMenuReports.Hoteling), 3, Common.Constants.SecurityProcess.VisitorReport, Common.Globals.Functions.GetReportType(Common.Constants.ReportType.VisitorReport), , "VisitorReport", "Reports")
                AddSecurityProcess(CInt(MenuRoot.Reports), CInt(SubMenuReports.Hoteling), 4, Common.Constants.SecurityProcess.BookingNoticeStatistics, Common.Globals.Functions.GetReportType(Common.Constants.ReportType.BookingNoticeStatistics), , "BookingNoticeStatistics", "Reports")
                AddSecurityProcess(CInt(MenuRoot.Reports), CInt(SubMenuReports.Hoteling), 5, Common.Constants.SecurityProcess.TransitionReport, Common.Globals.Functions.GetReportType(Common.Constants.ReportType.TransitionReport), , "TransitionReport", "Reports")
                ' The ID member is ArrivalsDeparturesReport, while the ReportType member and the
                ' report name are ArrivalsDepartures.
                AddSecurityProcess(CInt(MenuRoot.Reports), CInt(SubMenuReports.Hoteling), 6, Common.Constants.SecurityProcess.[ArrivalsDeparturesReport], Common.Globals.Functions.GetReportType(Common.Constants.ReportType.ArrivalsDepartures), , "ArrivalsDepartures", "Reports")
                ' LabelTextType.Groups is passed as the eleventh positional argument, after two
                ' skipped booleans. Moving a parameter would give that value to a different
                ' column.
                AddSecurityProcess(CInt(MenuRoot.Reports), CInt(SubMenuReports.Hoteling), 7, Common.Constants.SecurityProcess.GroupsWithMultipleBookings, Common.Globals.Functions.GetReportType(Common.Constants.ReportType.GroupsWithMultipleBookings), , "GroupsWithMultipleBookings", "Reports", , , Common.Constants.LabelTextType.Groups)
                AddSecurityProcess(CInt(MenuRoot.Reports), CInt(SubMenuReports.Hoteling), 8, Common.Constants.SecurityProcess.CheckInStatistics, Common.Globals.Functions.GetReportType(Common.Constants.ReportType.CheckInStatistics), , "CheckInStatistics", "Reports")
                ' RoomCardQRCode at 9 ends the Hoteling reports. It passes LabelTextType.Room by
                ' position, like Room Occupancy Summary at 0.
                AddSecurityProcess(CInt(MenuRoot.Reports), CInt(SubMenuReports.Hoteling), 9, Common.Constants.SecurityProcess.RoomCardQRCode, Common.Globals.Functions.GetReportType(Common.Constants.ReportType.RoomCardQRCode), , "RoomCardQRCode", "Reports", , , Common.Constants.LabelTextType.Room)
            End If

            '####ACADEMIC IMPORT####
            If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedAPI_Cognos_Importer) Then
                ' The Academic Import header and its one entry are added together under the same
                ' license, so the header never appears without an entry.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reservations), intSubMenu:=CInt(SubMenuReservations.AcademicImport), strDescription:="Academic Import")
                ' Academic Import is 6 in SubMenuReservations, the highest value used under
                ' Reservations, so this header and its entry sort last in that menu.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reservations), intSubMenu:=CInt(SubMenuReservations.AcademicImport), intItemSequence:=0, intID:=Common.Constants.SecurityProcess.[AcademicImport], strDescription:="Academic Import Utility", strForm:="frmAIUSessionBrowse", strProject:="Reservations")
            End If

            '####TELLERA CAMPUS####
            If Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(Common.LicenseEnums.LicenseKey.LicensedModule_TELLERACampus) Then
                ' Academic is 7 in SubMenuReports, so this header sorts after Hoteling (6) and
                ' before Queries (8). Its twenty entries, 0 to 19, are the last calls in this
                ' method.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Academic), strDescription:="Academic")

                ' The caption joins "Synchronize " with BuildingTitlePlural. For example, a plural
                ' title of "Sites" gives "Synchronize Sites".
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Configuration), intItemSequence:=0, intID:=Common.Constants.SecurityProcess.[CampusSynchronizeBuildings], strDescription:="Synchronize " & Common.Globals.Variables.TELLERASettings.BuildingTitlePlural, strForm:="frmSyncBuildings", strProject:="Campus", intLabelTextType:=Common.Constants.LabelTextType.Buildings)
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Configuration), intItemSequence:=1, intID:=Common.Constants.SecurityProcess.[CampusSynchronizeRoomTypes], strDescription:="Synchronize " & Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Types", strForm:="frmSyncRoomTypes", strProject:="Campus", intLabelTextType:=Common.Constants.LabelTextType.Room)
                ' As above, the caption is "Synchronize " followed by RoomTitlePlural, and the row
                ' passes the plural LabelTextType.Rooms.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Configuration), intItemSequence:=2, intID:=Common.Constants.SecurityProcess.[CampusSynchronizeRooms], strDescription:="Synchronize " & Common.Globals.Variables.TELLERASettings.RoomTitlePlural, strForm:="frmSyncRooms", strProject:="Campus", intLabelTextType:=Common.Constants.LabelTextType.Rooms)
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Configuration), intItemSequence:=3, intID:=Common.Constants.SecurityProcess.[CampusSynchronizeInstructors], strDescription:="Synchronize Instructors", strForm:="frmSyncInstructors", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Configuration), intItemSequence:=4, intID:=Common.Constants.SecurityProcess.[CampusSynchronizeCourseTypes], strDescription:="Synchronize Course Types", strForm:="frmSyncCourseTypes", strProject:="Campus")
                ' The academic-unit sync entry depends on a setting, not a license. Without it,
                ' sequence 5 stays empty and the sort is unaffected.
                If Common.Globals.Variables.TELLERASettings.CampusSyncAcademicUnits Then AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Configuration), intItemSequence:=5, intID:=Common.Constants.SecurityProcess.[CampusSynchronizeUnits], strDescription:="Synchronize " & Common.Globals.Variables.TELLERASettings.AcademicUnitTitlePlural, strForm:="frmSyncUnits", strProject:="Campus", intLabelTextType:=Common.Constants.LabelTextType.Unit)
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Configuration), intItemSequence:=6, intID:=Common.Constants.SecurityProcess.[CampusSynchronizeSubjects], strDescription:="Synchronize " & Common.Globals.Variables.TELLERASettings.SubjectTitlePlural, strForm:="frmSyncSubjects", strProject:="Campus", intLabelTextType:=Common.Constants.LabelTextType.Subject)
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Configuration), intItemSequence:=7, intID:=Common.Constants.SecurityProcess.[CampusSynchronizeTerms], strDescription:="Synchronize Terms", strForm:="frmSyncTerms", strProject:="Campus")
                ' Domains and academic units take their captions directly from the
                ' DomainTitlePlural and AcademicUnitTitlePlural settings. They pass Domain and
                ' Unit as label types and name rptDomains and rptUnits.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Configuration), intItemSequence:=8, intID:=Common.Constants.SecurityProcess.[CampusDefineEditDomains], strDescription:=Common.Globals.Variables.TELLERASettings.DomainTitlePlural, strForm:="frmDomainBrowse", strReport:="rptDomains", strProject:="Campus", intLabelTextType:=Common.Constants.LabelTextType.Domain)
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Configuration), intItemSequence:=9, intID:=Common.Constants.SecurityProcess.[CampusConfigureUnits], strDescription:=Common.Globals.Variables.TELLERASettings.AcademicUnitTitlePlural, strForm:="frmUnitBrowse", strReport:="rptUnits", strProject:="Campus", intLabelTextType:=Common.Constants.LabelTextType.Unit)
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Configuration), intItemSequence:=10, intID:=Common.Constants.SecurityProcess.[CampusConfigureInstructors], strDescription:="Instructors", strForm:="frmInstructorBrowse", strReport:="rptInstructors", strProject:="Campus")
                ' This row shares sequence 10 with Instructors, so the sort keys do not order the
                ' two.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Configuration), intItemSequence:=10, intID:=Common.Constants.SecurityProcess.[CampusConfigureSubjects], strDescription:=Common.Globals.Variables.TELLERASettings.SubjectTitlePlural, strForm:="frmSubjectBrowse", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Configuration), intItemSequence:=11, intID:=Common.Constants.SecurityProcess.[CampusConfigureCourseTypes], strDescription:="Course Types", strForm:="frmCourseTypeBrowse", strReport:="rptCourseTypes", strProject:="Campus")
                ' The caption joins a literal, RoomTitleSingular and " Types". A title of "Space"
                ' gives "Match Course Types/Space Types".
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Configuration), intItemSequence:=12, intID:=Common.Constants.SecurityProcess.[CampusMatchCourseTypesRoomTypes], strDescription:="Match Course Types/" & Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Types", strForm:="frmMatchCourseTypesRoomTypes", strProject:="Campus", intLabelTextType:=Common.Constants.LabelTextType.Room)
                ' Time Block Templates at 13 ends Campus > Configuration. Because two rows share
                ' 10, the submenu holds thirteen entries at most.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Configuration), intItemSequence:=13, intID:=Common.Constants.SecurityProcess.[CampusDefineEditTimeBlockTemplates], strDescription:="Time Block Templates", strForm:="frmTimeBlockTemplateBrowse", strProject:="Campus")

                ' Academic Browser and Academic Book pass OpenMultiple True. Together with
                ' Reservation Wizard, they are the only rows that do.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Courses), intItemSequence:=0, intID:=Common.Constants.SecurityProcess.[CampusAcademicBrowser], strDescription:="Academic Browser", strForm:="frmAcademicBrowse", strProject:="Campus", blnOpenMultiple:=True)
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Courses), intItemSequence:=1, intID:=Common.Constants.SecurityProcess.[CampusAcademicBook], strDescription:="Academic Book", strForm:="frmAcademicBook", strProject:="Campus", blnOpenMultiple:=True)
                ' The caption joins "Search For " with RoomTitlePlural. The String.Empty report
                ' leaves Report DBNull, so this entry names only frmRoomSearch.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Courses), intItemSequence:=2, intID:=Common.Constants.SecurityProcess.[CampusSearchForRooms], strDescription:="Search For " & Common.Globals.Variables.TELLERASettings.RoomTitlePlural, strForm:="frmRoomSearch", strReport:=String.Empty, strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Courses), intItemSequence:=3, intID:=Common.Constants.SecurityProcess.[CampusEditTerms], strDescription:="Manage Terms", strForm:="frmTermBrowse", strReport:="rptTerms", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Courses), intItemSequence:=4, intID:=Common.Constants.SecurityProcess.[CampusDefineEditScenarios], strDescription:="Optimization Scenarios", strForm:="frmScenarioBrowse", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Courses), intItemSequence:=5, intID:=Common.Constants.SecurityProcess.[CampusDefineEditFinalExamScheduleTemplates], strDescription:="Final Exam Schedule Templates", strForm:="frmFinalExamScheduleTemplateBrowse", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Courses), intItemSequence:=6, intID:=Common.Constants.SecurityProcess.[CampusDefineEditFinalExamSessions], strDescription:="Final Exam Sessions", strForm:="frmFinalExamSessionBrowse", strProject:="Campus")

                ' Each Campus report here is added again below under Reports > Academic with the
                ' same ID, report and project. Both lists must be kept in step.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Reports), intItemSequence:=0, intID:=Common.Constants.SecurityProcess.[CampusCourseListReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusCourseList]), strReport:="CourseList", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Reports), intItemSequence:=1, intID:=Common.Constants.SecurityProcess.[CampusCourseChangesReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusCourseChanges]), strReport:="CourseChanges", strProject:="Campus")
                ' The Campus reports run from 0 to 19 with no gaps and no checks beyond the Campus
                ' license that encloses this whole block.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Reports), intItemSequence:=2, intID:=Common.Constants.SecurityProcess.[CampusCoursePreferencesReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusCoursePreferences]), strReport:="CoursePreferences", strProject:="Campus")
                ' Passing False here gives the same value as the default.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Reports), intItemSequence:=3, intID:=Common.Constants.SecurityProcess.[CampusPreferencesSummary], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusPreferencesSummary]), strReport:="PreferencesSummary", strProject:="Campus", blnOpenMultiple:=False)
                ' This row carries the CampusAcademicUnitStatistics ID, but takes its caption from
                ' ReportType.CampusUnmetPreferences and names the UnmetPreferences report. The row
                ' at sequence 15 carries the same ID.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Reports), intItemSequence:=4, intID:=Common.Constants.SecurityProcess.[CampusAcademicUnitStatistics], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusUnmetPreferences]), strReport:="UnmetPreferences", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Reports), intItemSequence:=5, intID:=Common.Constants.SecurityProcess.[CampusInstructorBackToBackReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusInstructorBackToBackReport]), strReport:="InstructorBackToBackReport", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Reports), intItemSequence:=6, intID:=Common.Constants.SecurityProcess.[CampusInstructorSummary], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusInstructorSummary]), strReport:="InstructorSummary", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Reports), intItemSequence:=7, intID:=Common.Constants.SecurityProcess.[CampusCourseConflictsReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusCourseConflictsReport]), strReport:="CourseConflicts", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Reports), intItemSequence:=8, intID:=Common.Constants.SecurityProcess.[CampusTimeBlockViolations], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusTimeBlockViolations]), strReport:="TimeBlockViolationReport", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Reports), intItemSequence:=9, intID:=Common.Constants.SecurityProcess.[CampusTimeBlockRoomUsage], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusTimeBlockRoomUsage]), strReport:="TimeBlockRoomUsage", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Reports), intItemSequence:=10, intID:=Common.Constants.SecurityProcess.[CampusAcademicTimeBlockUtilizationReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusAcademicTimeBlockUtilization]), strReport:="AcademicTimeBlockUtilization", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Reports), intItemSequence:=11, intID:=Common.Constants.SecurityProcess.[CampusClassroomUtilizationReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.CampusClassroomUtilization), strReport:="ClassroomUtilization", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Reports), intItemSequence:=12, intID:=Common.Constants.SecurityProcess.[CampusClassroomUtilizationByHour], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusClassroomUtilizationByHour]), strReport:="ClassRoomUtilizationByHour", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Reports), intItemSequence:=13, intID:=Common.Constants.SecurityProcess.[CampusOverUnderReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusOverUnderUtilization]), strReport:="OverUnderUtilization", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Reports), intItemSequence:=14, intID:=Common.Constants.SecurityProcess.[CampusPrimeTimeUsageReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusPrimeTimeUsageReport]), strReport:="PrimeTimeUsageReport", strProject:="Campus")
                ' This ID is also carried by the Unmet Preferences row at sequence 4. Both rows
                ' name project Campus but different reports.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Reports), intItemSequence:=15, intID:=Common.Constants.SecurityProcess.[CampusAcademicUnitStatistics], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusAcademicUnitStatistics]), strReport:="AcademicUnitStatistics", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Reports), intItemSequence:=16, intID:=Common.Constants.SecurityProcess.[CampusCourseTypeAnalysisReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusCourseTypeAnalysis]), strReport:="CourseTypeAnalysis", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Reports), intItemSequence:=17, intID:=Common.Constants.SecurityProcess.[CampusFinalExamCourseListReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusFinalExamCourseList]), strReport:="FinalExamCourseList", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Reports), intItemSequence:=18, intID:=Common.Constants.SecurityProcess.[CampusFinalExamScheduleReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusFinalExamSchedule]), strReport:="FinalExamSchedule", strProject:="Campus")
                ' TrendReport at 19 ends Campus > Reports. The matching row at 19 under Reports >
                ' Academic ends that list as well.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Campus), intSubMenu:=CInt(SubMenuTELLERACampus.Reports), intItemSequence:=19, intID:=Common.Constants.SecurityProcess.[CampusTrendReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusTrendReport]), strReport:="TrendReport", strProject:="Campus")

                'Add All Campus Reports to Reports Main Menu
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Academic), intItemSequence:=0, intID:=Common.Constants.SecurityProcess.[CampusCourseListReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusCourseList]), strReport:="CourseList", strProject:="Campus")
                ' Each row in this list matches the Campus > Reports row at the same sequence in
                ' every argument except Menu and SubMenu. For example, sequence 1 here is keyed
                ' (1, 7, 1), and there it is (4, 2, 1).
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Academic), intItemSequence:=1, intID:=Common.Constants.SecurityProcess.[CampusCourseChangesReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusCourseChanges]), strReport:="CourseChanges", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Academic), intItemSequence:=2, intID:=Common.Constants.SecurityProcess.[CampusCoursePreferencesReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusCoursePreferences]), strReport:="CoursePreferences", strProject:="Campus")
                ' blnOpenMultiple:=False matches the Campus copy of this row at sequence 3, so
                ' both copies store the same value.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Academic), intItemSequence:=3, intID:=Common.Constants.SecurityProcess.[CampusPreferencesSummary], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusPreferencesSummary]), strReport:="PreferencesSummary", strProject:="Campus", blnOpenMultiple:=False)
                ' As in the Campus list, this row carries the CampusAcademicUnitStatistics ID with
                ' the UnmetPreferences report, and sequence 15 below carries the same ID.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Academic), intItemSequence:=4, intID:=Common.Constants.SecurityProcess.[CampusAcademicUnitStatistics], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusUnmetPreferences]), strReport:="UnmetPreferences", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Academic), intItemSequence:=5, intID:=Common.Constants.SecurityProcess.[CampusInstructorBackToBackReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusInstructorBackToBackReport]), strReport:="InstructorBackToBackReport", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Academic), intItemSequence:=6, intID:=Common.Constants.SecurityProcess.[CampusInstructorSummary], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusInstructorSummary]), strReport:="InstructorSummary", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Academic), intItemSequence:=7, intID:=Common.Constants.SecurityProcess.[CampusCourseConflictsReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusCourseConflictsReport]), strReport:="CourseConflicts", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Academic), intItemSequence:=8, intID:=Common.Constants.SecurityProcess.[CampusTimeBlockViolations], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusTimeBlockViolations]), strReport:="TimeBlockViolationReport", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Academic), intItemSequence:=9, intID:=Common.Constants.SecurityProcess.[CampusTimeBlockRoomUsage], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusTimeBlockRoomUsage]), strReport:="TimeBlockRoomUsage", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Academic), intItemSequence:=10, intID:=Common.Constants.SecurityProcess.[CampusAcademicTimeBlockUtilizationReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusAcademicTimeBlockUtilization]), strReport:="AcademicTimeBlockUtilization", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Academic), intItemSequence:=11, intID:=Common.Constants.SecurityProcess.[CampusClassroomUtilizationReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.CampusClassroomUtilization), strReport:="ClassroomUtilization", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Academic), intItemSequence:=12, intID:=Common.Constants.SecurityProcess.[CampusClassroomUtilizationByHour], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusClassroomUtilizationByHour]), strReport:="ClassRoomUtilizationByHour", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Academic), intItemSequence:=13, intID:=Common.Constants.SecurityProcess.[CampusOverUnderReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusOverUnderUtilization]), strReport:="OverUnderUtilization", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Academic), intItemSequence:=14, intID:=Common.Constants.SecurityProcess.[CampusPrimeTimeUsageReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusPrimeTimeUsageReport]), strReport:="PrimeTimeUsageReport", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Academic), intItemSequence:=15, intID:=Common.Constants.SecurityProcess.[CampusAcademicUnitStatistics], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusAcademicUnitStatistics]), strReport:="AcademicUnitStatistics", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Academic), intItemSequence:=16, intID:=Common.Constants.SecurityProcess.[CampusCourseTypeAnalysisReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusCourseTypeAnalysis]), strReport:="CourseTypeAnalysis", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Academic), intItemSequence:=17, intID:=Common.Constants.SecurityProcess.[CampusFinalExamCourseListReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusFinalExamCourseList]), strReport:="FinalExamCourseList", strProject:="Campus")
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Academic), intItemSequence:=18, intID:=Common.Constants.SecurityProcess.[CampusFinalExamScheduleReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusFinalExamSchedule]), strReport:="FinalExamSchedule", strProject:="Campus")
                ' This is the last call in AddProcesses. When the Campus license is absent, the
                ' Hoteling or Academic Import blocks are the last to add rows.
                AddSecurityProcess(intMenu:=CInt(MenuRoot.Reports), intSubMenu:=CInt(SubMenuReports.Academic), intItemSequence:=19, intID:=Common.Constants.SecurityProcess.[CampusTrendReport], strDescription:=Common.Globals.Functions.GetReportType(Common.Constants.ReportType.[CampusTrendReport]), strReport:="TrendReport", strProject:="Campus")
            End If


        Catch ex As Exception
            ' A failure here stops the remaining calls, but the rows already added stay in the
            ' table. SecurityProcesses still returns a view, which then holds only part of the
            ' catalogue.
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region
#Region "Custom Enums"
    ''' <summary>
    ''' Menu stores CInt of these members, numbered from 0 in declaration order: Reservations 0,
    ''' Reports 1, Billing 2, Configuration 3, Campus 4, SystemAdministration 5. The top menus sort
    ''' by these numbers. Reordering or inserting a member changes both the stored values and the
    ''' order on screen.
    ''' </summary>
    Public Enum MenuRoot
        Reservations
        Reports
        Billing
        Configuration
        Campus
        SystemAdministration
    End Enum
    ''' <summary>
    ''' SubMenu numbers mean something only together with Menu. 3 is Other under Reservations and
    ''' under Reports, but Administration under Configuration. Declaration order sets the sort order
    ''' of the submenus.
    ''' </summary>
    Public Enum SubMenuReservations
        ''' <summary>
        ''' Reservations is 0 under Menu 0 and holds the wizard, browser, navigator and calendar
        ''' entries, so it sorts first in that menu.
        ''' </summary>
        Reservations
        ''' <summary>
        ''' Bookings is 1 and ServiceOrders is 2. Their places keep Other at 3, Web at 4, Hoteling
        ''' at 5 and AcademicImport at 6. Removing or moving either one would change those stored
        ''' numbers and their order.
        ''' </summary>
        Bookings
        ServiceOrders
        Other
        ''' <summary>
        ''' Web is 4, Hoteling 5 and AcademicImport 6. The Hoteling and Academic Import headers are
        ''' therefore the last submenus under Reservations.
        ''' </summary>
        Web
        Hoteling
        AcademicImport
    End Enum
    ''' <summary>
    ''' Numbered from 0: Daily 0, Sales 1, Statistics 2, Other 3, Exceptions 4, Billing 5, Hoteling
    ''' 6, Academic 7, Queries 8, AutomatedReports 9. So Queries and Automated Report Delivery sort
    ''' after Academic, whatever order the rows are added in.
    ''' </summary>
    Public Enum SubMenuReports
        Daily
        Sales
        Statistics
        Other
        Exceptions
        Billing
        Hoteling
        Academic
        Queries
        AutomatedReports
    End Enum
    ''' <summary>
    ''' Invoices 0, Payments 1, Reports 2, Other 3 under Billing (Menu 2).
    ''' </summary>
    Public Enum SubMenuBilling
        Invoices
        Payments
        Reports
        Other
    End Enum
    ''' <summary>
    ''' Facilities 0 through Glance 7. Web, Kiosk and Glance sort after Other because they come
    ''' later here.
    ''' </summary>
    Public Enum SubMenuConfiguration
        Facilities
        ''' <summary>
        ''' Resources is 1, Billing 2, Administration 3, Other 4, Web 5 and Kiosk 6. Inserting a
        ''' member before Glance would shift every later value and the order of those submenus.
        ''' </summary>
        Resources
        Billing
        Administration
        Other
        Web
        Kiosk
        Glance
    End Enum
    ''' <summary>
    ''' Settings 0, Security 1, Tools 2, Web 3, Database 4. Database therefore sorts after Tools.
    ''' </summary>
    Public Enum SubMenuSystemAdministration
        Settings
        Security
        Tools
        Web
        Database
        ''' <summary>
        ''' Kiosk is 5 and Campus is 6, both after Database at 4. A new member placed before them
        ''' would shift their stored values.
        ''' </summary>
        Kiosk
        Campus
    End Enum
    ''' <summary>
    ''' Configuration 0, Courses 1, Reports 2 under the Campus menu (Menu 4).
    ''' </summary>
    Public Enum SubMenuTELLERACampus
        Configuration
        Courses
        Reports
    End Enum
#End Region
End Class
