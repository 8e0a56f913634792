Option Strict On
Option Explicit On

Imports TELLERA.Common.Data

Imports System.Drawing.Drawing2D
Imports TELLERA.Common.Controls
Imports System.Threading

Imports TELLERA.Configuration.Globals.Initialisation

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AcademicBook
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Private WithEvents fields can only be reached from inside this class, while the Friend ones
    ''' can be used from anywhere in the assembly.
    ''' </summary>
    Private WithEvents Label15 As TELLERA.Common.Controls.Label
    Private WithEvents lblRooms As TELLERA.Common.Controls.Label
    Private WithEvents Label16 As TELLERA.Common.Controls.Label
    Private WithEvents Label34 As TELLERA.Common.Controls.Label
    Private WithEvents lblDay4 As TELLERA.Common.Controls.Label
    Private WithEvents Label32 As TELLERA.Common.Controls.Label
    Private WithEvents lblDay3 As TELLERA.Common.Controls.Label
    Private WithEvents Label27 As TELLERA.Common.Controls.Label
    Private WithEvents lblDay2 As TELLERA.Common.Controls.Label
    Private WithEvents Label26 As TELLERA.Common.Controls.Label
    Private WithEvents Label37 As TELLERA.Common.Controls.Label
    Private WithEvents lblDay7 As TELLERA.Common.Controls.Label
    Private WithEvents Label35 As TELLERA.Common.Controls.Label
    Private WithEvents lblDay6 As TELLERA.Common.Controls.Label
    Private WithEvents Label28 As TELLERA.Common.Controls.Label
    Private WithEvents lblDay5 As TELLERA.Common.Controls.Label
    Private WithEvents lblTimeBlank As TELLERA.Common.Controls.Label
    Private WithEvents Label38 As TELLERA.Common.Controls.Label
    Private WithEvents lblTimeFooterLine As TELLERA.Common.Controls.Label
    Private WithEvents Label70 As TELLERA.Common.Controls.Label
    Private WithEvents Label74 As TELLERA.Common.Controls.Label
    Private WithEvents Label73 As TELLERA.Common.Controls.Label
    Private WithEvents Label72 As TELLERA.Common.Controls.Label
    Private WithEvents Label71 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick0 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick045 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick030 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick015 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour0 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour1 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour2 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick2 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick145 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick130 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick115 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour4 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick4 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick345 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick330 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick315 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour3 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick3 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick245 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick230 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick215 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour8 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick8 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick745 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick730 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick715 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour7 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick7 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick645 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick630 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick615 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour6 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick6 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick545 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick530 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick515 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour5 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick5 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick445 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick430 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick415 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour12 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick12 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1145 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1130 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1115 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour11 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick11 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1045 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1030 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1015 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour10 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick10 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick945 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick930 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick915 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour9 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick9 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick845 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick830 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick815 As TELLERA.Common.Controls.Label
    Private WithEvents Label115 As TELLERA.Common.Controls.Label
    Private WithEvents Label116 As TELLERA.Common.Controls.Label
    Private WithEvents Label113 As TELLERA.Common.Controls.Label
    Private WithEvents Label114 As TELLERA.Common.Controls.Label
    Private WithEvents Label112 As TELLERA.Common.Controls.Label
    Private WithEvents Label111 As TELLERA.Common.Controls.Label
    Private WithEvents Label110 As TELLERA.Common.Controls.Label
    Private WithEvents Label108 As TELLERA.Common.Controls.Label
    Private WithEvents Label130 As TELLERA.Common.Controls.Label
    Private WithEvents Label129 As TELLERA.Common.Controls.Label
    Private WithEvents Label127 As TELLERA.Common.Controls.Label
    Private WithEvents Label128 As TELLERA.Common.Controls.Label
    Private WithEvents Label125 As TELLERA.Common.Controls.Label
    Private WithEvents Label126 As TELLERA.Common.Controls.Label
    Private WithEvents Label123 As TELLERA.Common.Controls.Label
    Private WithEvents Label124 As TELLERA.Common.Controls.Label
    Private WithEvents Label121 As TELLERA.Common.Controls.Label
    Private WithEvents Label122 As TELLERA.Common.Controls.Label
    Private WithEvents Label119 As TELLERA.Common.Controls.Label
    Private WithEvents Label120 As TELLERA.Common.Controls.Label
    Private WithEvents Label117 As TELLERA.Common.Controls.Label
    Private WithEvents Label118 As TELLERA.Common.Controls.Label
    Private WithEvents Label134 As TELLERA.Common.Controls.Label
    Private WithEvents Label133 As TELLERA.Common.Controls.Label
    Private WithEvents Label132 As TELLERA.Common.Controls.Label
    Private WithEvents Label131 As TELLERA.Common.Controls.Label
    Private WithEvents Label33 As TELLERA.Common.Controls.Label
    Private WithEvents Label195 As TELLERA.Common.Controls.Label
    Private WithEvents Label196 As TELLERA.Common.Controls.Label
    Private WithEvents Label197 As TELLERA.Common.Controls.Label
    Private WithEvents Label198 As TELLERA.Common.Controls.Label
    Private WithEvents Label199 As TELLERA.Common.Controls.Label
    Private WithEvents Label200 As TELLERA.Common.Controls.Label
    Private WithEvents Label201 As TELLERA.Common.Controls.Label
    Private WithEvents Label202 As TELLERA.Common.Controls.Label
    Private WithEvents Label203 As TELLERA.Common.Controls.Label
    Private WithEvents Label204 As TELLERA.Common.Controls.Label
    Private WithEvents Label205 As TELLERA.Common.Controls.Label
    Private WithEvents Label206 As TELLERA.Common.Controls.Label
    Private WithEvents Label207 As TELLERA.Common.Controls.Label
    Private WithEvents Label208 As TELLERA.Common.Controls.Label
    Private WithEvents Label209 As TELLERA.Common.Controls.Label
    Private WithEvents Label210 As TELLERA.Common.Controls.Label
    Private WithEvents Label211 As TELLERA.Common.Controls.Label
    Private WithEvents Label212 As TELLERA.Common.Controls.Label
    Private WithEvents Label213 As TELLERA.Common.Controls.Label
    Private WithEvents Label214 As TELLERA.Common.Controls.Label
    Private WithEvents Label215 As TELLERA.Common.Controls.Label
    Private WithEvents Label216 As TELLERA.Common.Controls.Label
    Private WithEvents Label217 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour24 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick24 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick2345 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick2330 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick2315 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour23 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick23 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick2245 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick2230 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick2215 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour22 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick22 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick2145 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick2130 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick2115 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour21 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick21 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick2045 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick2030 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick2015 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour20 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick20 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1945 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1930 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1915 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour19 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick19 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1845 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1830 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1815 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour18 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick18 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1745 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1730 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1715 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour17 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick17 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1645 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1630 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1615 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour16 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick16 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1545 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1530 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1515 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour15 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick15 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1445 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1430 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1415 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour14 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick14 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1345 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1330 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1315 As TELLERA.Common.Controls.Label
    Private WithEvents lblHour13 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick13 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1245 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1230 As TELLERA.Common.Controls.Label
    Private WithEvents lblTick1215 As TELLERA.Common.Controls.Label

    ''' <summary>
    ''' This label is Public, so code outside the assembly can reach and change it. Renaming or
    ''' narrowing it affects those callers.
    ''' </summary>
    Public WithEvents Label39 As TELLERA.Common.Controls.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents mcbSubjects As TELLERA.Common.Controls.MenuComboBox
    Friend WithEvents lblCapacity As TELLERA.Common.Controls.Label

#Region "Declarations"

    Private intBookingsHeaderWidth As Integer

    Private intBuildingID As Integer
    Private intScenarioID As Integer
    Private intAutoSizeSplitterHPosition As Integer
    Private intBookingCount As Integer
    Private intRoomLabelHeight As Integer
    Private intDayStartHour As Integer

    Private intHighlightedRoomID As Integer     'this holds the id of the highlighted room for this user

    Private intTimeZone As Integer              'hold the current time zone ID (user selected)
    Private blnEventLocked As Boolean

    Private blnRefreshBookingsRequired As Boolean
    Private blnFillingBook As Boolean
    Private blnRedrawRooms As Boolean           'when displaying the room controls need to know whether to redraw created ones.
    Private blnResetBook As Boolean

    Private blnSplitterHAutoSize As Boolean
    Private blnOpeningBooking As Boolean
    Private blnSwapping As Boolean              'used when dragging a booking to stop moving boooking left, while changing rooms usingb keyboard

    Private blnUseAreas As Boolean
    Private blnInstructorInitialLoad As Boolean

    ''' <summary>
    ''' A DataView filters and sorts the rows of its table without copying them. Changing RowFilter
    ''' or Sort changes what every reader of the view sees.
    ''' </summary>
    Private dvwRooms As DataView
    Private dvwBookings As DataView
    Private dvwBuildingHours As DataView
    Private strDisplayText As String
    Private strScenario As String

    Private ptrAutoScrollPosition As Point
    ''' <summary>
    ''' A Date field starts at its default value (1 January 0001) until assigned. Code that relies
    ''' on it should not run before a start date is set.
    ''' </summary>
    Private dteStartDate As Date

#End Region

#Region "Room grid and panel"

    Private grdRoomsTemp As TELLERA.Common.Controls.DataGrid
    Private pnlRoomsTemp As System.Windows.Forms.Panel

#End Region

#Region "Events"

    ''' <summary>
    ''' RaiseEvent with no subscribers does nothing, so raising Updated needs no null check.
    ''' </summary>
    Public Event Updated As UpdatedEventHandler

#End Region

#Region "Colors"

    Private BuildingHoursOpenColor As Color
    Private BuildingClosedColor As Color

#End Region

#Region "BuilingForRooming starthour Classes"
#End Region

#Region "Book panel of rooms labels"

#End Region

#Region "Rooms and BuildingHours between panel labels"

    ''' <summary>
    ''' A Const, fixed at compile time like the tick count below.
    ''' </summary>
    Private Const BookLeftRightMarginWidth As Integer = 10

#End Region

    Private lblHighlightedRoom As BookRoomLabel      'used when selecting a room from the bookings area at the right

    ''' <summary>
    ''' A Const is fixed at compile time. Changing it needs a rebuild of this class and every use of
    ''' it.
    ''' </summary>
    Private Const BookFifteenMinuteTicks As Integer = 12

    '============================================
    ' Booking tool tip object definition
    '============================================

    Private objToolTip As Object
    ''' <summary>
    ''' Assigning another instance to this WithEvents field detaches the handlers from the previous
    ''' label and attaches them to the new one. Setting it to Nothing leaves no label wired to those
    ''' handlers.
    ''' </summary>
    Private WithEvents lblBooking As BookLabel

    Private fntRoomNoBookings As Font

    Private intWeekendDay1 As Integer
    Private intWeekendDay2 As Integer

    ''' <summary>
    ''' The ANSI entry point is named explicitly. wParam and lParam are passed as 32-bit Integer
    ''' values. The result is marshalled as a Win32 BOOL, so any nonzero LRESULT reads as True, and
    ''' what that value means depends on the message sent.
    ''' </summary>
    Private Declare Function SendMessage Lib "User32" Alias "SendMessageA" (ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Boolean

End Class
