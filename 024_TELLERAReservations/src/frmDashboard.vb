' Holds the state of a dashboard form built on GenericForm. There is one DataView for each work
' list: reminders, web reservations, reconfirm dates, wait list and building hours exceptions,
' plus views for course dates and crosslistings. Each area has separate Boolean refresh and check
' flags. The WithEvents controls are marked as designer generated and group into domain terms,
' course updates, crosslist validation and web reservations dates. SendMessage gives the form a
' way to send window messages to a handle.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.DataAccess
Imports System.Runtime.InteropServices
Imports System.Threading
Imports TELLERA.Outlook.ERMS


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDashboard
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region "Class Level Variables"

    ''' <summary>
    ''' A single form-wide flag, kept apart from the per-area refresh and check flags below, that
    ''' starts False.
    ''' </summary>
    Private blnClosing As Boolean

    'Reminders
    Private dvwReminders As DataView

    'WebReservations
    Private dvwWebReservations As DataView

    'ReconfirmDates
    Private dvwReconfirmDates As DataView

    'WaitList
    Private dvwWaitList As DataView

    'BuildingHoursExceptions
    Private dvwBuildingHoursExceptions As DataView

    ''' <summary>
    ''' There is one refresh flag per dashboard area. Web requests and executive overview have
    ''' refresh flags but no DataView field of their own here.
    ''' </summary>
    Private blnRefreshReminders As Boolean
    Private blnRefreshWebReservations As Boolean
    Private blnRefreshWaitList As Boolean
    Private blnRefreshReconfirmDates As Boolean
    Private blnRefreshBuildingHoursExceptions As Boolean
    Private blnRefreshWebRequests As Boolean
    Private blnRefreshExecutiveOverview As Boolean

    ''' <summary>
    ''' Both are held as enum types rather than Integer, so each starts at its enum's zero value
    ''' until assigned.
    ''' </summary>
    Private intNotificationType As Constants.NotificationType
    Private intDashboardType As DashboardType
    ''' <summary>
    ''' The check flags cover notifications and course updates as well as the five DataView lists,
    ''' eight flags in all.
    ''' </summary>
    Private blnCheckNotifications As Boolean
    Private blnCheckCourseUpdates As Boolean
    Private blnCheckReminders As Boolean
    Private blnCheckWebReservations As Boolean
    Private blnCheckWebRequests As Boolean
    Private blnCheckWaitList As Boolean
    Private blnCheckReconfirmDates As Boolean
    Private blnCheckBuildingHoursExceptions As Boolean
    Private blnDoubleClicked As Boolean
    ''' <summary>
    ''' This is a BrowseFilter reference that stays Nothing until assigned, so any reader must allow
    ''' for the unset case.
    ''' </summary>
    Private objCurrentFilter As BrowseFilter
    Private blnSettingDates As Boolean
    ''' <summary>
    ''' The course dates and crosslistings each get a view, and _CourseDatesXList is a third
    ''' DataView declared alongside them.
    ''' </summary>
    Private dvwCourseDates As DataView
    Private dvwCrosslistings As DataView
    Private _CourseDatesXList As DataView

    ''' <summary>
    ''' Bound to the ANSI SendMessageA export of User32. hWnd is an IntPtr so it matches the handle
    ''' size, while msg, wParam and lParam are passed as 32-bit Integers and the result is
    ''' marshalled as a Boolean.
    ''' </summary>
    <DllImport("User32", EntryPoint:="SendMessageA")> _
    Private Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean
    End Function

#End Region

#Region "Form Designer"

    'Required by the Windows Form Designer

    Friend WithEvents pnlDomainTerms As System.Windows.Forms.Panel
    Friend WithEvents dgvDomainTerms As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlCourseUpdates As System.Windows.Forms.Panel
    Friend WithEvents splCourses As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvCourses As TELLERA.Common.Controls.DataGridView
    Friend WithEvents tabCourseDatesInfo As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents dgvCourseDatesHistory As TELLERA.Common.Controls.DataGridView
    Friend WithEvents tabPreferences As System.Windows.Forms.TabPage
    Friend WithEvents dgvPreferences As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlCourseUpdatesControls As System.Windows.Forms.Panel
    ''' <summary>
    ''' The course updates buttons cover unshare, unselect all, select all, share, assign, print,
    ''' process, refresh and open, with change parent, edit, swap and conflicts declared further
    ''' down.
    ''' </summary>
    Friend WithEvents btnCourseUpdatesUnshare As TELLERA.Common.Controls.Button
    Friend WithEvents btnCourseUpdatesUnselectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnCourseUpdatesSelectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnCourseUpdatesShare As TELLERA.Common.Controls.Button
    Friend WithEvents btnCourseUpdatesAssign As TELLERA.Common.Controls.Button
    Friend WithEvents btnCourseUpdatesPrint As TELLERA.Common.Controls.Button
    Friend WithEvents btnCourseUpdatesProcess As TELLERA.Common.Controls.Button
    Friend WithEvents btnCourseUpdatesRefresh As TELLERA.Common.Controls.Button
    Friend WithEvents btnCourseUpdatesOpen As TELLERA.Common.Controls.Button
    Friend WithEvents tabPostPublishCourses As System.Windows.Forms.TabControl
    Friend WithEvents tabCourses As System.Windows.Forms.TabPage
    Friend WithEvents tabCrosslistValidation As System.Windows.Forms.TabPage
    Friend WithEvents dgvCrosslistValidation As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnCourseUpdatesChangeParent As TELLERA.Common.Controls.Button
    Friend WithEvents btnCourseUpdatesEdit As TELLERA.Common.Controls.Button
    Friend WithEvents btnCourseUpdatesSwap As TELLERA.Common.Controls.Button
    Friend WithEvents btnReassignReminders As TELLERA.Common.Controls.Button
    Friend WithEvents btnCourseUpdatesConflicts As TELLERA.Common.Controls.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnlWebReservationsDates As System.Windows.Forms.Panel
    Friend WithEvents Label30 As TELLERA.Common.Controls.Label
    ''' <summary>
    ''' These are the start and end date pickers for web reservations, declared next to
    ''' cboWebReservationsView.
    ''' </summary>
    Friend WithEvents calWebReservationsDateStart As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents calWebReservationsDateEnd As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents Label31 As TELLERA.Common.Controls.Label
    Friend WithEvents cboWebReservationsView As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label32 As TELLERA.Common.Controls.Label

#End Region


End Class
