Partial Class Book
    Inherits System.Windows.Forms.UserControl

    Private BuildingLinkColor As Color = SystemColors.Highlight
    Private alblBookingLabels As New List(Of System.Windows.Forms.Label)
    Private alblBuildings As New List(Of Common.Controls.BookRoomLabel)
    Private alblRelatedBookings As New List(Of Common.Controls.BookLabel)
    Private alblHeaderLabels As New List(Of Common.Controls.BookHeaderLabel)
    Private alblBuildingHours As New List(Of Common.Controls.BookLabel)
    Private alblWeekendLabels As New List(Of Common.Controls.BookLabel)
    Private alblHolidayLabels As New List(Of Common.Controls.BookLabel)
    Private alblSubHeaderLabels As New List(Of Common.Controls.BookHeaderLabel)
    Private alblHours As New List(Of Common.Controls.BookIntervalTick)
    Private alblComboRoomComponents As New List(Of Common.Controls.BookLabel)
    Private alblCrossListBookings As New List(Of Common.Controls.BookLabel)
    Private intFloorID As Integer = -1
    Private intRoomTypeID As Integer = -1
    Private gintRooms As New List(Of Integer)

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents pnlBook As System.Windows.Forms.Panel
    Friend WithEvents Label6 As Common.Controls.Label
    Friend WithEvents pnlRoom As System.Windows.Forms.Panel
    Friend WithEvents pnlRoomsBodyBase As System.Windows.Forms.Panel
    Friend WithEvents pnlRoomsHeader As System.Windows.Forms.Panel
    Friend WithEvents lblRooms As Common.Controls.Label
    Friend WithEvents pnlRoomsBody As System.Windows.Forms.Panel
    Friend WithEvents pnlBookings As System.Windows.Forms.Panel
    Friend WithEvents pnlBookingsBodyBase As System.Windows.Forms.Panel
    Friend WithEvents pnlBookingsBody As System.Windows.Forms.Panel
    Friend WithEvents pnlBookingsHeaderBase As System.Windows.Forms.Panel
    Friend WithEvents pnlBookingsHeader As System.Windows.Forms.Panel
    Friend WithEvents Label8 As Common.Controls.Label
    Friend WithEvents Label12 As Common.Controls.Label
    Friend WithEvents Label17 As Common.Controls.Label
    Friend WithEvents pnlRoomHideAutoScroll As System.Windows.Forms.Panel
    Friend WithEvents Label7 As Common.Controls.Label
    Friend WithEvents Label20 As Common.Controls.Label
    Friend WithEvents tmrMoveBooking As System.Windows.Forms.Timer
    Friend WithEvents splBook As System.Windows.Forms.Splitter
    Friend WithEvents Label11 As Common.Controls.Label
    Friend WithEvents Label18 As Common.Controls.Label
    Friend WithEvents Label10 As Common.Controls.Label
    Friend WithEvents Label19 As Common.Controls.Label
    Friend WithEvents lblRoomFooterLine As Common.Controls.Label
    Friend WithEvents Label4 As Common.Controls.Label
    Friend WithEvents ctxBooking As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuSwap As System.Windows.Forms.MenuItem
    Friend WithEvents mnuForward As System.Windows.Forms.MenuItem
    Friend WithEvents mnuForwardDay As System.Windows.Forms.MenuItem
    Friend WithEvents mnuForwardWeek As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBackward As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBackwardDay As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBackwardWeek As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHighlightBookings As System.Windows.Forms.MenuItem
    Friend WithEvents Label14 As Common.Controls.Label
    Friend WithEvents Label9 As Common.Controls.Label
    Friend WithEvents Label21 As Common.Controls.Label
    Friend WithEvents tipBook As System.Windows.Forms.ToolTip
    Friend WithEvents mnuOptions As Common.Controls.MenuItem
    Friend WithEvents Label2 As Common.Controls.Label
    Friend WithEvents mdtDate As Common.Controls.MenuCalendarDropDown
    Friend WithEvents mnuRefresh As Common.Controls.MenuItem
    Friend WithEvents mcbView As Common.Controls.MenuComboBox
    Friend WithEvents Label1 As Common.Controls.Label
    Friend WithEvents mcbBuilding As Common.Controls.MenuComboBox
    Friend WithEvents mcbTimeZone As Common.Controls.MenuComboBox
    Friend WithEvents mnuMoveToSpecificDate As System.Windows.Forms.MenuItem
    Friend WithEvents Label22 As Common.Controls.Label
    Friend WithEvents lblTimeZone As Common.Controls.Label
    Friend WithEvents tipBooking As System.Windows.Forms.ToolTip
    Friend WithEvents mnuCopy As System.Windows.Forms.MenuItem
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel

End Class
