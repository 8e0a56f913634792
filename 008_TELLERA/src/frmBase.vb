' Declares the main application window as a partial class on top of BaseForm, holding its menu
' bar, toolbars, timers, help provider and report export components. Most toolbar buttons are
' declared twice, once with a 32 suffix and once with a 16 suffix, alongside the two strips
' tbrMain32 and tbrMain16. The constructor runs InitializeComponent, and Dispose later releases
' the components container before handing off to the base form.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Common.SqlDtos

Partial Public Class frmBase
    Inherits BaseForm

    ''' <summary>
    ''' Container for designer-created components. It stays Nothing unless something assigns it,
    ''' which is why Dispose checks it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets methods attach to this Windows Forms timer through Handles clauses. Its Tick
    ''' events are raised on the UI thread, so handlers can touch controls directly.
    ''' </summary>
    Friend WithEvents tmrNotificationIndicator As System.Windows.Forms.Timer
    Protected WithEvents hlpHelpProvider As System.Windows.Forms.HelpProvider
    ''' <summary>
    ''' ActiveReports export components for PDF and RTF output, declared WithEvents like the other
    ''' controls.
    ''' </summary>
    Friend WithEvents PdfExport As DataDynamics.ActiveReports.Export.Pdf.PdfExport
    Friend WithEvents RtfExport As DataDynamics.ActiveReports.Export.Rtf.RtfExport
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuShowMainMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuChangeDatabase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPreferences As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuChangePassword As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuResetWindowCoordinates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViews As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The 32 and 16 buttons are separate control instances even when their name stems match.
    ''' Handlers, visibility and enabled state therefore have to be applied to each instance
    ''' separately.
    ''' </summary>
    Friend WithEvents tbrMain32 As System.Windows.Forms.ToolStrip
    Friend WithEvents tbnBook32 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnCalendar32 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnWizard32 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnOpenReservation32 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnBrowser32 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnWebReservations32 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnGroups32 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnEmail32 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnAcademicBook32 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ctxToolbar As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuCustomize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents imgToolbar As System.Windows.Forms.ImageList
    Friend WithEvents ResetColumnsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrDashboardIndicator As System.Windows.Forms.Timer
    Friend WithEvents tbnDashboard32 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbrMain16 As System.Windows.Forms.ToolStrip
    Friend WithEvents tbnBook16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnCalendar16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnWizard16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnOpenReservation16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnBrowser16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnWebReservations16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnGroups16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnEmail16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnAcademicBook16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnDashboard16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnCustomReports16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnAcademicBrowser16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnAcademicBrowser32 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnPhoneActivity16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnPhoneActivity32 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnCheckInStatus32 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnCheckInStatus16 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tbnTMSActivity32 As ToolStripButton
    Friend WithEvents tbnTMSActivity16 As ToolStripButton
    Friend WithEvents tbnHotelingWizard32 As ToolStripButton
    Friend WithEvents tbnHotelingWizard16 As ToolStripButton
    Friend WithEvents tbnESPActivity32 As ToolStripButton
    Friend WithEvents tbnESPActivity16 As ToolStripButton
    Friend WithEvents tbnServiceManagement32 As ToolStripButton
    Friend WithEvents tbnServiceManagement16 As ToolStripButton
    Friend WithEvents tbnCiscoActivity32 As ToolStripButton
    Friend WithEvents tbnCiscoActivity16 As ToolStripButton
    Friend WithEvents tbnAttendanceTracker32 As ToolStripButton
    Friend WithEvents tbnAttendanceTracker16 As ToolStripButton
    Friend WithEvents tbnManageTerms32 As ToolStripButton
    Friend WithEvents tbnManageTerms16 As ToolStripButton
    Friend WithEvents tbnCCProcessing32 As ToolStripButton

    ''' <summary>
    ''' Private list of SecurityProcess entries. It is Nothing until assigned, so code reading it
    ''' must run after it is filled.
    ''' </summary>
    Private gintProcesses As List(Of SecurityProcess)

    Private mnuNotificationMenuItem As TELLERAMenuItem
    ''' <summary>
    ''' Form-level state that starts at False, False, 0 and Nothing. These values persist for the
    ''' life of the window and are shared by every method of this partial class.
    ''' </summary>
    Private blnToolBarButtonClicked As Boolean
    Private blnDashboardIndicatorOn As Boolean
    Private intIteration As Integer
    Private strTELLERATitle As String
    ''' <summary>
    ''' Holds a reference to another Form, and is Nothing until one is assigned.
    ''' </summary>
    Private _glanceInstance As Form

    ''' <summary>
    ''' Declares the ANSI SendMessageA entry point in user32. wParam and lParam are typed as 32-bit
    ''' Integer, and the LRESULT return is read as Boolean, so any nonzero result becomes True.
    ''' </summary>
    Private Declare Function SendMessage Lib "User32" Alias "SendMessageA" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean

    ''' <summary>
    ''' InitializeComponent must run before any other use of the form, because until then every
    ''' WithEvents field above is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso short-circuits, so components.Dispose is never called on Nothing. When disposing
        ' is False, this managed cleanup is skipped entirely.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both the disposing and non-disposing paths so the base form always gets to
        ' release its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
