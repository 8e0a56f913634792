' Declares the shared state of a Windows Forms user control, as a partial class whose other parts
' can hold its logic: integer layout measures, a date range, drag and filter flags, data views and
' a native message call. Every field here is private except the Updated event, so this state is
' reachable only from members of this class.
#Region " Imports "

Imports TELLERA.Common.Globals
Imports System.Collections.Generic
Imports TELLERA.Common.Controls
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Utils

Imports TELLERA.Reports
Imports ActiveReports6

#End Region

<System.Drawing.ToolboxBitmap("C:\dev\TELLERA .NET\TELLERA.ico")> Partial Public Class Book
    Inherits System.Windows.Forms.UserControl

#Region " Class-Level Variables "

    ''' <summary>
    ''' Typed by the BookView enumeration rather than Integer, despite the int prefix, so
    ''' assignments use that enum's named values.
    ''' </summary>
    Private intView As Common.Constants.BookView
    Private intBuildingID As Integer
    Private intXOffSet As Integer
    Private intYOffSet As Integer
    Private intBookingsHeaderWidth As Integer
    Private intTickTop As Integer
    Private intTickTopQuarterHour As Integer
    Private intTickTopMinute As Integer
    Private intRoomLabelHeight As Integer
    Private intDayStartHour As Integer
    Private intTimeZone As Integer
    Private intBookingMouseX As Integer
    Private intBookingMouseY As Integer
    Private intBookingCount As Integer
    Private intAutoSizeSplitterHPosition As Integer
    Private intRoomsCount As Integer
    Private dteStartDate As Date
    Private dteEndDate As Date
    ''' <summary>
    ''' Date and DateTime both name System.DateTime in Visual Basic, so this field and the two date
    ''' fields above are the same type.
    ''' </summary>
    Private dteBookStartTime As DateTime

    'Status Variables
    Private lblSelectedBookingShadow As BookLabel
    Private lblSelectedBookingShadowPrevious As BookLabel
    Private lblGoToBooking As BookLabel
    Private lblSwapBooking As BookLabel
    Private blnEventLocked As Boolean
    Private blnSizingWEStartTime As Boolean
    Private blnSizingWEEndTime As Boolean
    Private blnResetBook As Boolean
    Private blnSwapping As Boolean
    Private blnSwappingCourse As Boolean
    Private blnResetAutoScrollPosition As Boolean
    Private blnMovingStartTimeLeft As Boolean
    Private blnMovingStartTimeRight As Boolean
    Private blnMovingEndTimeLeft As Boolean
    Private blnMovingEndTimeRight As Boolean
    Private blnMovingBookingUp As Boolean
    Private blnMovingBookingDown As Boolean
    Private blnComponentBookingsHidden As Boolean
    Private blnRefreshBookingsRequired As Boolean
    Private blnFillingBook As Boolean
    Private blnOpeningBooking As Boolean
    Private blnResizing As Boolean
    Private blnRedrawRooms As Boolean
    Private blnRefreshRoomData As Boolean
    Private blnSplitterHAutoSize As Boolean
    Private blnShowMonthContextMenu As Boolean
    Private blnAddingBooking As Boolean
    Private blnRoomsFiltered As Boolean
    Private blnRoomsFilteredSpecific As Boolean
    Private blnAvailableOnly As Boolean
    Private blnBookedOnly As Boolean
    Private blnAcademicOnly As Boolean
    Private blnCapacity As Boolean
    Private blnInitialLoad As Boolean

    'Options Menu Values
    Private intCapacityValue As Integer

    'Book Constants
    Private Const BookLeftRightMarginWidth As Integer = 10
    ''' <summary>
    ''' These constants are compile-time values shared by every instance, while BuildingClosedColor
    ''' and ptrAutoScrollPosition below are ordinary per-instance fields even though they sit under
    ''' this heading.
    ''' </summary>
    Private Const BookTickWidth As Integer = 2
    Private Const SizeWESensitivity As Integer = 5
    Private Const DaySeparatorLabelTop As Integer = 18
    Private Const DaySeparatorLabelHeight As Integer = 2
    Private BuildingClosedColor As Color
    Private ptrAutoScrollPosition As Point

    'Arrays and Collections
    Private dvwRooms As DataView
    Private dvwBookings As DataView
    Private dvwBuildingHours As DataView
    Private objToolTip As BookToolTip
    Private ePaste As MouseEventArgs
    ''' <summary>
    ''' Updated is the only public member declared here; hosts attach handlers matching
    ''' UpdatedEventHandler, and only code inside this class can raise it.
    ''' </summary>
    Public Event Updated As UpdatedEventHandler
    Private pnlRoomsTemp As Panel
    Private grdRoomsTemp As DataGrid
    Private dvwHolidays As DataView
    Private fntRoomNoBookings As Font
    Private strRoomFilter As String
    Private treGoToBookingNode As BookingNode
    Private lblLiteRoomsLabel As BookRoomLabel

    ''' <summary>
    ''' Binds to the ANSI SendMessageA export of User32. The empty body is required syntax because
    ''' the runtime supplies the call. The native result is read as Boolean, so callers see only
    ''' zero versus nonzero.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("User32", EntryPoint:="SendMessageA")>
    Private Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean
    End Function

#End Region

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Typed as IContainer, so it can hold components added to the control as one group.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
#End Region

End Class
