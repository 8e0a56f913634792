' Declares the fields for one part of a partial Windows Forms class derived from GenericForm. It
' holds three groups: controls declared WithEvents, private fields that keep state between the
' class's event handlers, and a Win32 import for sending window messages. Nothing runs here. Each
' field keeps its type's default value (Nothing, 0 or False) until other code in the class assigns
' it. These Imports and aliases, including NavigatorHelper, SearchControl and ToolTip, apply only
' to this file, so other partial files of the class must import what they use.
Imports NavigatorHelper = TELLERA.Reservations.frmNavigatorHelpers.NavigatorHelper
Imports System.Data.SqlClient
Imports TELLERA.BookingDTO
Imports TELLERA.Business
Imports TELLERA.Kernel
Imports TELLERA.Outlook
Imports TELLERA.QueryRequestDtos
Imports TELLERA.Constants
Imports TELLERA.Common.Constants
Imports TELLERA.Business.ClientCache
Imports DevExpress.Utils.Drawing
Imports TELLERA.ExceptionManagement
Imports TELLERA.Common.Messages
Imports TELLERA.Common.Utils.LanguageTranslatorAdaptor
Imports SearchControl = TELLERA.Common.Controls.SearchControl
Imports ToolTip = TELLERA.Common.Controls.ToolTip
Imports TELLERA.License.Constants

Partial Public Class frmNavigator : Inherits TELLERA.Common.BaseObjects.GenericForm

#Region "Windows Form Designer generated code"
    ''' <summary>
    ''' This is the container that the designer pattern uses to track components so they can be
    ''' disposed together. It stays Nothing until it is assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, any handler with a Handles clause on one of
    ''' them is attached when the field is assigned. The handler is moved over to the new object if
    ''' the field is assigned again.
    ''' </summary>
    Friend WithEvents imgImages As System.Windows.Forms.ImageList
    Friend WithEvents treNavigator As System.Windows.Forms.TreeView
    Friend WithEvents lblLine As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    ''' <summary>
    ''' mnuRefresh and mnuOpenReservation are typed as the TELLERA.Common.Controls MenuItem. The
    ''' other menu fields use System.Windows.Forms.MenuItem, so code that handles both kinds must
    ''' allow for the two types.
    ''' </summary>
    Friend WithEvents mnuRefresh As TELLERA.Common.Controls.MenuItem
    Friend WithEvents mnuOpenReservation As TELLERA.Common.Controls.MenuItem
    ''' <summary>
    ''' These are classic ContextMenu controls. A MenuItem field only appears in a menu once it has
    ''' been added to that menu's MenuItems collection.
    ''' </summary>
    Friend WithEvents ctxTools As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuMoveBookingsWizard As System.Windows.Forms.MenuItem
    Friend WithEvents mnuChangeRoomWizard As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCopyReservation As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAddBookingDetailsWizard As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAddItemWizard As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeleteBookingDetails As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeleteItemWizard As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCopyBookingDetailsWizard As System.Windows.Forms.MenuItem
    Friend WithEvents mnuResourceInventoryConflicts As System.Windows.Forms.MenuItem
    Friend WithEvents ctxCategories As System.Windows.Forms.ContextMenu
    Friend WithEvents ctxTreeCommon As System.Windows.Forms.ContextMenu
    Friend WithEvents ctxReservation As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuEditCharges As System.Windows.Forms.MenuItem
    Friend WithEvents ctxBooking As System.Windows.Forms.ContextMenu
    Friend WithEvents ctxServiceOrder As System.Windows.Forms.ContextMenu
    Friend WithEvents ctxCommon As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuCommonEdit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCommonDelete As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBookingNew As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBookingPrintConfirmation As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBookingSplitter As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCommonCopy As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReservationNew As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReservationNewBooking As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReservationSplitter As System.Windows.Forms.MenuItem
    Friend WithEvents mnuServiceOrderNew As System.Windows.Forms.MenuItem
    Friend WithEvents mnuServiceOrderNewItem As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCommonPaste As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBookingNewSplitter As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReservationNewSplitter As System.Windows.Forms.MenuItem
    Friend WithEvents mnuServiceOrderNewSplitter As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCommonTools As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCommonSplitter1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCommonSplitter2 As System.Windows.Forms.MenuItem
    Friend WithEvents ctxCommonNew As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuNewReminder As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewComment As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewAttachment As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReservationNewUDF As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolsSplitter1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuToolsSplitter2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuServiceOrderSplitter As System.Windows.Forms.MenuItem
    Friend WithEvents ctxNew As System.Windows.Forms.ContextMenu
    Friend WithEvents tabNavigator As System.Windows.Forms.TabControl
    Friend WithEvents tabProperties As System.Windows.Forms.TabPage

#End Region

#Region "Private Member Variables"

    ''' <summary>
    ''' ArrayList is untyped, so elements come back as Object and must be cast by whoever reads
    ''' them. Each list is Nothing until it is created.
    ''' </summary>
    Private aintReservations As ArrayList
    Private aintCopy As ArrayList
    Private aintPaste As ArrayList

    ''' <summary>
    ''' These Integer fields start at 0, so any code that reads an ID or height before it is
    ''' assigned gets 0.
    ''' </summary>
    Private intTabIndex As Integer
    Private intReservationID As Integer
    Private intRatePlanID As Integer
    Private intLoadBookingID As Integer
    Private intLoadServiceOrderID As Integer
    Private intHeaderPanelHeight As Integer

    ''' <summary>
    ''' A DataView filters and sorts the rows of its underlying DataTable without copying them.
    ''' Changes to that table therefore show through the view.
    ''' </summary>
    Private dvwCategories As DataView
    Private dvwHighlightCategories As DataView

    ''' <summary>
    ''' These node references are Nothing until they are set. Code that compares the current node
    ''' with the previous one must allow for Nothing on either side.
    ''' </summary>
    Private treSelectedNode As TELLERA.Common.Controls.NavigatorNode
    Private trePreviousNode As TELLERA.Common.Controls.NavigatorNode
    Private treActualSelectedNode As TELLERA.Common.Controls.NavigatorNode
    ''' <summary>
    ''' All of these flags start as False, so each one stays off until code in the class turns it
    ''' on.
    ''' </summary>
    Private blnResetingTabs As Boolean
    Private blnDetailNodeChanged As Boolean
    Private blnForceRefresh As Boolean
    Private blnForceTabReset As Boolean
    Private blnPrintInventoryConflicts As Boolean
    Private blnForceInventoryCheck As Boolean
    Private blnLitePrintTreeNode As Boolean
    Private blnDisableAlert As Boolean
    Private blnRefreshEmailCount As Boolean
    Private blnRefreshAttachmentCount As Boolean
    Private blnSaveGridView As Boolean
    Private blnInitialFormLoad As Boolean

    ''' <summary>
    ''' An enum field starts at the member whose value is zero.
    ''' </summary>
    Private intCopyType As CopyType

    Private frmNavigatorToolsResults As frmNavigatorToolsResults

    Private strHelpKeyword As String
    Private objWebRequest As WebRequest

    Private intPreviousListType As TELLERA.Common.Constants.NavigatorListType
    Private treChildGridNode As TELLERA.Common.Controls.NavigatorNode

    ''' <summary>
    ''' Each Image field stays Nothing until it is loaded, so it must be set before any code draws
    ''' with it.
    ''' </summary>
    Private imgFolderClosedDeletedDisabled As System.Drawing.Image
    Private imgFolderClosedCancelledDisabled As System.Drawing.Image
    Private imgFolderClosedSODisabled As System.Drawing.Image
    Private imgFolderClosedDisabled As System.Drawing.Image
    Private imgFolderClosedCancelled As System.Drawing.Image
    Private imgFolderClosedDeleted As System.Drawing.Image
    Private imgFolderClosedSO As System.Drawing.Image
    Private imgFolderClosed As System.Drawing.Image
    Private imgItemDeleted As System.Drawing.Image
    Private imgItem As System.Drawing.Image

    ''' <summary>
    ''' Declare with Alias "SendMessageA" binds to the ANSI export of SendMessage in user32. The
    ''' call is synchronous and returns only after the target window's procedure has handled the
    ''' message. hWnd is usually taken from a control's Handle property, and reading that property
    ''' creates the native window if it does not exist yet.
    ''' </summary>
    Private Declare Function SendMessage Lib "User32" Alias "SendMessageA" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean

#End Region

#Region " Windows Form Designer generated code "

#End Region

End Class
