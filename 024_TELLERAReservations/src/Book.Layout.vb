#Region "Imports"

Imports TELLERA.Common.DataAccess
Imports System.Drawing.Printing
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports System.Drawing
Imports TELLERA.Common.BaseObjects.ExposeProtectedProperty
Imports TELLERA.Common.BaseObjects
Imports System.Collections.Generic
Imports TELLERA.Common.BookBoxes
Imports TELLERA.Common
Imports TELLERA.Common.ExtensionMethods
Imports TELLERA.Common.CalendarClasses
Imports TELLERA.Common.ClientErrorHelper
Imports TELLERA.QueryRequestDtos
Imports TELLERA.Common.BaseObjects.FieldMapper

#End Region

Partial Public Class Book
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Book))
        Me.pnlBook = New System.Windows.Forms.Panel()
        Me.Label19 = New TELLERA.Common.Controls.Label()
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.pnlBookings = New System.Windows.Forms.Panel()
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.pnlBookingsBodyBase = New System.Windows.Forms.Panel()
        Me.pnlBookingsBody = New System.Windows.Forms.Panel()
        Me.Label18 = New TELLERA.Common.Controls.Label()
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.pnlBookingsHeaderBase = New System.Windows.Forms.Panel()
        Me.Label17 = New TELLERA.Common.Controls.Label()
        Me.pnlBookingsHeader = New System.Windows.Forms.Panel()
        Me.splBook = New System.Windows.Forms.Splitter()
        Me.pnlRoom = New System.Windows.Forms.Panel()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.Label20 = New TELLERA.Common.Controls.Label()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.pnlRoomHideAutoScroll = New System.Windows.Forms.Panel()
        Me.lblRoomFooterLine = New TELLERA.Common.Controls.Label()
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.pnlRoomsBodyBase = New System.Windows.Forms.Panel()
        Me.pnlRoomsBody = New System.Windows.Forms.Panel()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.pnlRoomsHeader = New System.Windows.Forms.Panel()
        Me.lblCapacity = New TELLERA.Common.Controls.Label()
        Me.mnuResetRooms = New TELLERA.Common.Controls.MenuItem()
        Me.Button36 = New TELLERA.Common.Controls.Button()
        Me.mnuFilterRooms = New TELLERA.Common.Controls.MenuItem()
        Me.Button35 = New TELLERA.Common.Controls.Button()
        Me.Label21 = New TELLERA.Common.Controls.Label()
        Me.Label12 = New TELLERA.Common.Controls.Label()
        Me.lblRooms = New TELLERA.Common.Controls.Label()
        Me.Label14 = New TELLERA.Common.Controls.Label()
        Me.tmrMoveBooking = New System.Windows.Forms.Timer(Me.components)
        Me.ctxBooking = New System.Windows.Forms.ContextMenu()
        Me.mnuOpen = New System.Windows.Forms.MenuItem()
        Me.mnuAddAppointment = New System.Windows.Forms.MenuItem()
        Me.mnuSendInvitation = New System.Windows.Forms.MenuItem()
        Me.mnuCopy = New System.Windows.Forms.MenuItem()
        Me.mnuBookingSplitter1 = New System.Windows.Forms.MenuItem()
        Me.mnuForward = New System.Windows.Forms.MenuItem()
        Me.mnuForwardDay = New System.Windows.Forms.MenuItem()
        Me.mnuForwardWeek = New System.Windows.Forms.MenuItem()
        Me.mnuBackward = New System.Windows.Forms.MenuItem()
        Me.mnuBackwardDay = New System.Windows.Forms.MenuItem()
        Me.mnuBackwardWeek = New System.Windows.Forms.MenuItem()
        Me.mnuEndNow = New System.Windows.Forms.MenuItem()
        Me.mnuMoveToSpecificDate = New System.Windows.Forms.MenuItem()
        Me.mnuChangeStatus = New System.Windows.Forms.MenuItem()
        Me.mnuCopyBooking = New System.Windows.Forms.MenuItem()
        Me.mnuBookingSplitter2 = New System.Windows.Forms.MenuItem()
        Me.mnuSwap = New System.Windows.Forms.MenuItem()
        Me.mnuSwapCourse = New System.Windows.Forms.MenuItem()
        Me.mnuHighlightBookings = New System.Windows.Forms.MenuItem()
        Me.tipBook = New System.Windows.Forms.ToolTip(Me.components)
        Me.tipBooking = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.Label24 = New TELLERA.Common.Controls.Label()
        Me.Label32 = New TELLERA.Common.Controls.Label()
        Me.Label31 = New TELLERA.Common.Controls.Label()
        Me.Label30 = New TELLERA.Common.Controls.Label()
        Me.Label29 = New TELLERA.Common.Controls.Label()
        Me.lblPrintSeparator = New TELLERA.Common.Controls.Label()
        Me.mnuPrint = New TELLERA.Common.Controls.MenuItem()
        Me.Button34 = New TELLERA.Common.Controls.Button()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.Label23 = New TELLERA.Common.Controls.Label()
        Me.Label16 = New TELLERA.Common.Controls.Label()
        Me.Label15 = New TELLERA.Common.Controls.Label()
        Me.Label13 = New TELLERA.Common.Controls.Label()
        Me.mnuNextYear = New TELLERA.Common.Controls.MenuItem()
        Me.Button29 = New TELLERA.Common.Controls.Button()
        Me.Button30 = New TELLERA.Common.Controls.Button()
        Me.Button31 = New TELLERA.Common.Controls.Button()
        Me.Button32 = New TELLERA.Common.Controls.Button()
        Me.Button33 = New TELLERA.Common.Controls.Button()
        Me.mnuNextMonth = New TELLERA.Common.Controls.MenuItem()
        Me.ctxNextMonths = New System.Windows.Forms.ContextMenu()
        Me.Button25 = New TELLERA.Common.Controls.Button()
        Me.Button26 = New TELLERA.Common.Controls.Button()
        Me.Button27 = New TELLERA.Common.Controls.Button()
        Me.Button28 = New TELLERA.Common.Controls.Button()
        Me.mnuNextWeek = New TELLERA.Common.Controls.MenuItem()
        Me.Button21 = New TELLERA.Common.Controls.Button()
        Me.Button22 = New TELLERA.Common.Controls.Button()
        Me.Button23 = New TELLERA.Common.Controls.Button()
        Me.Button24 = New TELLERA.Common.Controls.Button()
        Me.mnuNextDay = New TELLERA.Common.Controls.MenuItem()
        Me.Button16 = New TELLERA.Common.Controls.Button()
        Me.Button17 = New TELLERA.Common.Controls.Button()
        Me.Button18 = New TELLERA.Common.Controls.Button()
        Me.Button19 = New TELLERA.Common.Controls.Button()
        Me.Button20 = New TELLERA.Common.Controls.Button()
        Me.mnuPreviousYear = New TELLERA.Common.Controls.MenuItem()
        Me.Button2 = New TELLERA.Common.Controls.Button()
        Me.Button3 = New TELLERA.Common.Controls.Button()
        Me.Button14 = New TELLERA.Common.Controls.Button()
        Me.Button15 = New TELLERA.Common.Controls.Button()
        Me.mnuPreviousDay = New TELLERA.Common.Controls.MenuItem()
        Me.Button10 = New TELLERA.Common.Controls.Button()
        Me.Button11 = New TELLERA.Common.Controls.Button()
        Me.Button12 = New TELLERA.Common.Controls.Button()
        Me.Button13 = New TELLERA.Common.Controls.Button()
        Me.mnuPreviousWeek = New TELLERA.Common.Controls.MenuItem()
        Me.Button7 = New TELLERA.Common.Controls.Button()
        Me.Button8 = New TELLERA.Common.Controls.Button()
        Me.Button9 = New TELLERA.Common.Controls.Button()
        Me.mnuPreviousMonth = New TELLERA.Common.Controls.MenuItem()
        Me.ctxPreviousMonths = New System.Windows.Forms.ContextMenu()
        Me.Button4 = New TELLERA.Common.Controls.Button()
        Me.Button5 = New TELLERA.Common.Controls.Button()
        Me.Button6 = New TELLERA.Common.Controls.Button()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.mnuToday = New TELLERA.Common.Controls.MenuItem()
        Me.Button1 = New TELLERA.Common.Controls.Button()
        Me.lblViewSeparator = New TELLERA.Common.Controls.Label()
        Me.lblDate = New TELLERA.Common.Controls.Label()
        Me.lblView = New TELLERA.Common.Controls.Label()
        Me.mcbView = New TELLERA.Common.Controls.MenuComboBox()
        Me.mcbBuilding = New TELLERA.Common.Controls.MenuComboBox()
        Me.mdtDate = New TELLERA.Common.Controls.MenuCalendarDropDown()
        Me.mcbTimeZone = New TELLERA.Common.Controls.MenuComboBox()
        Me.mnuRefresh = New TELLERA.Common.Controls.MenuItem()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.lblTimeZone = New TELLERA.Common.Controls.Label()
        Me.mnuOptions = New TELLERA.Common.Controls.MenuItem()
        Me.tmrInitialLoad = New System.Windows.Forms.Timer(Me.components)
        Me.tmrBookFocus = New System.Windows.Forms.Timer(Me.components)
        Me.clrHighlightEmptyRooms = New System.Windows.Forms.ColorDialog()
        Me.tmrRefreshBook = New System.Windows.Forms.Timer(Me.components)
        Me.Label22 = New TELLERA.Common.Controls.Label()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.mnuCheckIn = New System.Windows.Forms.MenuItem()
        Me.pnlBook.SuspendLayout()
        Me.pnlBookings.SuspendLayout()
        Me.pnlBookingsBodyBase.SuspendLayout()
        Me.pnlBookingsBody.SuspendLayout()
        Me.pnlBookingsHeaderBase.SuspendLayout()
        Me.pnlRoom.SuspendLayout()
        Me.pnlRoomsBodyBase.SuspendLayout()
        Me.pnlRoomsBody.SuspendLayout()
        Me.pnlRoomsHeader.SuspendLayout()
        Me.mnuResetRooms.SuspendLayout()
        Me.mnuFilterRooms.SuspendLayout()
        Me.pnlHeader.SuspendLayout()
        Me.mnuPrint.SuspendLayout()
        Me.mnuNextYear.SuspendLayout()
        Me.mnuNextMonth.SuspendLayout()
        Me.mnuNextWeek.SuspendLayout()
        Me.mnuNextDay.SuspendLayout()
        Me.mnuPreviousYear.SuspendLayout()
        Me.mnuPreviousDay.SuspendLayout()
        Me.mnuPreviousWeek.SuspendLayout()
        Me.mnuPreviousMonth.SuspendLayout()
        Me.mnuToday.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBook
        '
        Me.pnlBook.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlBook.AutoScroll = True
        Me.pnlBook.Controls.Add(Me.Label19)
        Me.pnlBook.Controls.Add(Me.Label10)
        Me.pnlBook.Controls.Add(Me.pnlBookings)
        Me.pnlBook.Controls.Add(Me.splBook)
        Me.pnlBook.Controls.Add(Me.pnlRoom)
        Me.pnlBook.Controls.Add(Me.Label14)
        Me.pnlBook.Location = New System.Drawing.Point(4, 42)
        Me.pnlBook.Name = "pnlBook"
        Me.pnlBook.Size = New System.Drawing.Size(816, 510)
        Me.pnlBook.TabIndex = 21
        '
        'Label19
        '
        Me.Label19.AutoEllipsis = True
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label19.HighlightBorder = False
        Me.Label19.Location = New System.Drawing.Point(141, 508)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(673, 2)
        Me.Label19.TabIndex = 31
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(814, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(2, 508)
        Me.Label10.TabIndex = 29
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBookings
        '
        Me.pnlBookings.Controls.Add(Me.Label9)
        Me.pnlBookings.Controls.Add(Me.pnlBookingsBodyBase)
        Me.pnlBookings.Controls.Add(Me.pnlBookingsHeaderBase)
        Me.pnlBookings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBookings.Location = New System.Drawing.Point(141, 2)
        Me.pnlBookings.Name = "pnlBookings"
        Me.pnlBookings.Size = New System.Drawing.Size(675, 508)
        Me.pnlBookings.TabIndex = 27
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(2, 508)
        Me.Label9.TabIndex = 29
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBookingsBodyBase
        '
        Me.pnlBookingsBodyBase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlBookingsBodyBase.AutoScroll = True
        Me.pnlBookingsBodyBase.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.pnlBookingsBodyBase.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlBookingsBodyBase.Controls.Add(Me.pnlBookingsBody)
        Me.pnlBookingsBodyBase.Location = New System.Drawing.Point(0, 52)
        Me.pnlBookingsBodyBase.Name = "pnlBookingsBodyBase"
        Me.pnlBookingsBodyBase.Size = New System.Drawing.Size(675, 457)
        Me.pnlBookingsBodyBase.TabIndex = 27
        '
        'pnlBookingsBody
        '
        Me.pnlBookingsBody.BackColor = System.Drawing.SystemColors.Window
        Me.pnlBookingsBody.Controls.Add(Me.Label18)
        Me.pnlBookingsBody.Controls.Add(Me.Label11)
        Me.pnlBookingsBody.Location = New System.Drawing.Point(0, 0)
        Me.pnlBookingsBody.Name = "pnlBookingsBody"
        Me.pnlBookingsBody.Size = New System.Drawing.Size(640, 350)
        Me.pnlBookingsBody.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.AutoEllipsis = True
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label18.HighlightBorder = False
        Me.Label18.Location = New System.Drawing.Point(638, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(2, 349)
        Me.Label18.TabIndex = 34
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.BackColor = System.Drawing.Color.LightGray
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(0, 349)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(640, 1)
        Me.Label11.TabIndex = 33
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBookingsHeaderBase
        '
        Me.pnlBookingsHeaderBase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBookingsHeaderBase.AutoScroll = True
        Me.pnlBookingsHeaderBase.Controls.Add(Me.Label17)
        Me.pnlBookingsHeaderBase.Controls.Add(Me.pnlBookingsHeader)
        Me.pnlBookingsHeaderBase.Location = New System.Drawing.Point(0, 0)
        Me.pnlBookingsHeaderBase.Name = "pnlBookingsHeaderBase"
        Me.pnlBookingsHeaderBase.Size = New System.Drawing.Size(675, 70)
        Me.pnlBookingsHeaderBase.TabIndex = 28
        '
        'Label17
        '
        Me.Label17.AutoEllipsis = True
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label17.HighlightBorder = False
        Me.Label17.Location = New System.Drawing.Point(673, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(2, 70)
        Me.Label17.TabIndex = 31
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBookingsHeader
        '
        Me.pnlBookingsHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlBookingsHeader.Name = "pnlBookingsHeader"
        Me.pnlBookingsHeader.Size = New System.Drawing.Size(668, 52)
        Me.pnlBookingsHeader.TabIndex = 27
        '
        'splBook
        '
        Me.splBook.BackColor = System.Drawing.SystemColors.ControlDark
        Me.splBook.Location = New System.Drawing.Point(136, 2)
        Me.splBook.Name = "splBook"
        Me.splBook.Size = New System.Drawing.Size(5, 508)
        Me.splBook.TabIndex = 28
        Me.splBook.TabStop = False
        '
        'pnlRoom
        '
        Me.pnlRoom.Controls.Add(Me.Label4)
        Me.pnlRoom.Controls.Add(Me.Label20)
        Me.pnlRoom.Controls.Add(Me.Label7)
        Me.pnlRoom.Controls.Add(Me.pnlRoomHideAutoScroll)
        Me.pnlRoom.Controls.Add(Me.lblRoomFooterLine)
        Me.pnlRoom.Controls.Add(Me.Label8)
        Me.pnlRoom.Controls.Add(Me.pnlRoomsBodyBase)
        Me.pnlRoom.Controls.Add(Me.pnlRoomsHeader)
        Me.pnlRoom.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlRoom.Location = New System.Drawing.Point(0, 2)
        Me.pnlRoom.Name = "pnlRoom"
        Me.pnlRoom.Size = New System.Drawing.Size(136, 508)
        Me.pnlRoom.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoEllipsis = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(2, 489)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 15)
        Me.Label4.TabIndex = 34
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.AutoEllipsis = True
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label20.HighlightBorder = False
        Me.Label20.Location = New System.Drawing.Point(2, 506)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(118, 2)
        Me.Label20.TabIndex = 31
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(120, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(2, 508)
        Me.Label7.TabIndex = 30
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRoomHideAutoScroll
        '
        Me.pnlRoomHideAutoScroll.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlRoomHideAutoScroll.Location = New System.Drawing.Point(122, 0)
        Me.pnlRoomHideAutoScroll.Name = "pnlRoomHideAutoScroll"
        Me.pnlRoomHideAutoScroll.Size = New System.Drawing.Size(14, 508)
        Me.pnlRoomHideAutoScroll.TabIndex = 13
        '
        'lblRoomFooterLine
        '
        Me.lblRoomFooterLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRoomFooterLine.AutoEllipsis = True
        Me.lblRoomFooterLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRoomFooterLine.HighlightBorder = False
        Me.lblRoomFooterLine.Location = New System.Drawing.Point(0, 489)
        Me.lblRoomFooterLine.Name = "lblRoomFooterLine"
        Me.lblRoomFooterLine.Size = New System.Drawing.Size(136, 2)
        Me.lblRoomFooterLine.TabIndex = 32
        Me.lblRoomFooterLine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(2, 508)
        Me.Label8.TabIndex = 11
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRoomsBodyBase
        '
        Me.pnlRoomsBodyBase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlRoomsBodyBase.AutoScroll = True
        Me.pnlRoomsBodyBase.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.pnlRoomsBodyBase.Controls.Add(Me.pnlRoomsBody)
        Me.pnlRoomsBodyBase.Location = New System.Drawing.Point(0, 52)
        Me.pnlRoomsBodyBase.Name = "pnlRoomsBodyBase"
        Me.pnlRoomsBodyBase.Size = New System.Drawing.Size(136, 437)
        Me.pnlRoomsBodyBase.TabIndex = 7
        '
        'pnlRoomsBody
        '
        Me.pnlRoomsBody.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRoomsBody.BackColor = System.Drawing.SystemColors.Control
        Me.pnlRoomsBody.Controls.Add(Me.Label5)
        Me.pnlRoomsBody.Location = New System.Drawing.Point(0, 0)
        Me.pnlRoomsBody.Name = "pnlRoomsBody"
        Me.pnlRoomsBody.Size = New System.Drawing.Size(153, 350)
        Me.pnlRoomsBody.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(0, 348)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(153, 2)
        Me.Label5.TabIndex = 36
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlRoomsHeader
        '
        Me.pnlRoomsHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRoomsHeader.Controls.Add(Me.lblCapacity)
        Me.pnlRoomsHeader.Controls.Add(Me.mnuResetRooms)
        Me.pnlRoomsHeader.Controls.Add(Me.mnuFilterRooms)
        Me.pnlRoomsHeader.Controls.Add(Me.Label21)
        Me.pnlRoomsHeader.Controls.Add(Me.Label12)
        Me.pnlRoomsHeader.Controls.Add(Me.lblRooms)
        Me.pnlRoomsHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlRoomsHeader.Name = "pnlRoomsHeader"
        Me.pnlRoomsHeader.Size = New System.Drawing.Size(120, 52)
        Me.pnlRoomsHeader.TabIndex = 8
        '
        'lblCapacity
        '
        Me.lblCapacity.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCapacity.AutoEllipsis = True
        Me.lblCapacity.BackColor = System.Drawing.SystemColors.Control
        Me.lblCapacity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCapacity.HighlightBorder = False
        Me.lblCapacity.Location = New System.Drawing.Point(60, 25)
        Me.lblCapacity.Name = "lblCapacity"
        Me.lblCapacity.Size = New System.Drawing.Size(60, 24)
        Me.lblCapacity.TabIndex = 97
        Me.lblCapacity.Text = "Capacity"
        Me.lblCapacity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mnuResetRooms
        '
        Me.mnuResetRooms.Controls.Add(Me.Button36)
        Me.mnuResetRooms.Image = Nothing
        Me.mnuResetRooms.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuResetRooms.Location = New System.Drawing.Point(34, 1)
        Me.mnuResetRooms.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuResetRooms.MenuText = "Reset"
        Me.mnuResetRooms.Name = "mnuResetRooms"
        Me.mnuResetRooms.ShowMenuOnMouseMove = False
        Me.mnuResetRooms.Size = New System.Drawing.Size(42, 20)
        Me.mnuResetRooms.TabIndex = 96
        Me.mnuResetRooms.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuResetRooms.Visible = False
        '
        'Button36
        '
        Me.Button36.AutoEllipsis = True
        Me.Button36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button36.Location = New System.Drawing.Point(0, 0)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(42, 20)
        Me.Button36.TabIndex = 0
        Me.Button36.TabStop = False
        Me.Button36.Text = "Print"
        '
        'mnuFilterRooms
        '
        Me.mnuFilterRooms.Controls.Add(Me.Button35)
        Me.mnuFilterRooms.Image = Nothing
        Me.mnuFilterRooms.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuFilterRooms.Location = New System.Drawing.Point(0, 1)
        Me.mnuFilterRooms.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuFilterRooms.MenuText = "Filter"
        Me.mnuFilterRooms.Name = "mnuFilterRooms"
        Me.mnuFilterRooms.ShowMenuOnMouseMove = False
        Me.mnuFilterRooms.Size = New System.Drawing.Size(42, 20)
        Me.mnuFilterRooms.TabIndex = 95
        Me.mnuFilterRooms.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button35
        '
        Me.Button35.AutoEllipsis = True
        Me.Button35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button35.Location = New System.Drawing.Point(0, 0)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(42, 20)
        Me.Button35.TabIndex = 0
        Me.Button35.TabStop = False
        Me.Button35.Text = "Print"
        '
        'Label21
        '
        Me.Label21.AutoEllipsis = True
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label21.HighlightBorder = False
        Me.Label21.Location = New System.Drawing.Point(2, 50)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(118, 2)
        Me.Label21.TabIndex = 16
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(2, 52)
        Me.Label12.TabIndex = 12
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRooms
        '
        Me.lblRooms.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblRooms.AutoEllipsis = True
        Me.lblRooms.BackColor = System.Drawing.SystemColors.Control
        Me.lblRooms.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRooms.HighlightBorder = False
        Me.lblRooms.Location = New System.Drawing.Point(0, 24)
        Me.lblRooms.Name = "lblRooms"
        Me.lblRooms.Size = New System.Drawing.Size(60, 24)
        Me.lblRooms.TabIndex = 9
        Me.lblRooms.Text = "Rooms"
        Me.lblRooms.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = True
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label14.HighlightBorder = False
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(816, 2)
        Me.Label14.TabIndex = 47
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tmrMoveBooking
        '
        '
        'ctxBooking
        '
        Me.ctxBooking.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOpen, Me.mnuAddAppointment, Me.mnuSendInvitation, Me.mnuCopy, Me.mnuBookingSplitter1, Me.mnuForward, Me.mnuBackward, Me.mnuEndNow, Me.mnuCheckIn, Me.mnuMoveToSpecificDate, Me.mnuChangeStatus, Me.mnuCopyBooking, Me.mnuBookingSplitter2, Me.mnuSwap, Me.mnuSwapCourse, Me.mnuHighlightBookings})
        '
        'mnuOpen
        '
        Me.mnuOpen.Index = 0
        Me.mnuOpen.Text = "Open"
        '
        'mnuAddAppointment
        '
        Me.mnuAddAppointment.Index = 1
        Me.mnuAddAppointment.Text = "Add To Personal Calendar"
        '
        'mnuSendInvitation
        '
        Me.mnuSendInvitation.Index = 2
        Me.mnuSendInvitation.Text = "Send Invitation"
        '
        'mnuCopy
        '
        Me.mnuCopy.Index = 3
        Me.mnuCopy.Text = "Copy"
        Me.mnuCopy.Visible = False
        '
        'mnuBookingSplitter1
        '
        Me.mnuBookingSplitter1.Index = 4
        Me.mnuBookingSplitter1.Text = "-"
        '
        'mnuForward
        '
        Me.mnuForward.Index = 5
        Me.mnuForward.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuForwardDay, Me.mnuForwardWeek})
        Me.mnuForward.Text = "Move Forward"
        '
        'mnuForwardDay
        '
        Me.mnuForwardDay.Index = 0
        Me.mnuForwardDay.Text = "1 Day"
        '
        'mnuForwardWeek
        '
        Me.mnuForwardWeek.Index = 1
        Me.mnuForwardWeek.Text = "1 Week"
        '
        'mnuBackward
        '
        Me.mnuBackward.Index = 6
        Me.mnuBackward.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBackwardDay, Me.mnuBackwardWeek})
        Me.mnuBackward.Text = "Move Backward"
        '
        'mnuBackwardDay
        '
        Me.mnuBackwardDay.Index = 0
        Me.mnuBackwardDay.Text = "1 Day"
        '
        'mnuBackwardWeek
        '
        Me.mnuBackwardWeek.Index = 1
        Me.mnuBackwardWeek.Text = "1 Week"
        '
        'mnuEndNow
        '
        Me.mnuEndNow.Index = 7
        Me.mnuEndNow.Text = "End Now"
        '
        'mnuMoveToSpecificDate
        '
        Me.mnuMoveToSpecificDate.Index = 9
        Me.mnuMoveToSpecificDate.Text = "Move To Specific Date..."
        '
        'mnuChangeStatus
        '
        Me.mnuChangeStatus.Index = 10
        Me.mnuChangeStatus.Text = "Change Status..."
        '
        'mnuCopyBooking
        '
        Me.mnuCopyBooking.Index = 11
        Me.mnuCopyBooking.Text = "Copy Booking..."
        '
        'mnuBookingSplitter2
        '
        Me.mnuBookingSplitter2.Index = 12
        Me.mnuBookingSplitter2.Text = "-"
        '
        'mnuSwap
        '
        Me.mnuSwap.Index = 13
        Me.mnuSwap.Text = "Swap Rooms With Another Booking"
        '
        'mnuSwapCourse
        '
        Me.mnuSwapCourse.Index = 14
        Me.mnuSwapCourse.Text = "Swap Rooms With Another Course"
        '
        'mnuHighlightBookings
        '
        Me.mnuHighlightBookings.Index = 15
        Me.mnuHighlightBookings.Text = "Highlight Related Bookings"
        '
        'tipBooking
        '
        Me.tipBooking.AutomaticDelay = 0
        Me.tipBooking.ShowAlways = True
        '
        'pnlHeader
        '
        Me.pnlHeader.Controls.Add(Me.Label24)
        Me.pnlHeader.Controls.Add(Me.Label32)
        Me.pnlHeader.Controls.Add(Me.Label31)
        Me.pnlHeader.Controls.Add(Me.Label30)
        Me.pnlHeader.Controls.Add(Me.Label29)
        Me.pnlHeader.Controls.Add(Me.lblPrintSeparator)
        Me.pnlHeader.Controls.Add(Me.mnuPrint)
        Me.pnlHeader.Controls.Add(Me.Label1)
        Me.pnlHeader.Controls.Add(Me.Label23)
        Me.pnlHeader.Controls.Add(Me.Label16)
        Me.pnlHeader.Controls.Add(Me.Label15)
        Me.pnlHeader.Controls.Add(Me.Label13)
        Me.pnlHeader.Controls.Add(Me.mnuNextYear)
        Me.pnlHeader.Controls.Add(Me.mnuNextMonth)
        Me.pnlHeader.Controls.Add(Me.mnuNextWeek)
        Me.pnlHeader.Controls.Add(Me.mnuNextDay)
        Me.pnlHeader.Controls.Add(Me.mnuPreviousYear)
        Me.pnlHeader.Controls.Add(Me.mnuPreviousDay)
        Me.pnlHeader.Controls.Add(Me.mnuPreviousWeek)
        Me.pnlHeader.Controls.Add(Me.mnuPreviousMonth)
        Me.pnlHeader.Controls.Add(Me.Label3)
        Me.pnlHeader.Controls.Add(Me.mnuToday)
        Me.pnlHeader.Controls.Add(Me.lblViewSeparator)
        Me.pnlHeader.Controls.Add(Me.lblDate)
        Me.pnlHeader.Controls.Add(Me.lblView)
        Me.pnlHeader.Controls.Add(Me.mcbView)
        Me.pnlHeader.Controls.Add(Me.mcbBuilding)
        Me.pnlHeader.Controls.Add(Me.mdtDate)
        Me.pnlHeader.Controls.Add(Me.mcbTimeZone)
        Me.pnlHeader.Controls.Add(Me.mnuRefresh)
        Me.pnlHeader.Controls.Add(Me.Label2)
        Me.pnlHeader.Controls.Add(Me.lblTimeZone)
        Me.pnlHeader.Controls.Add(Me.mnuOptions)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Location = New System.Drawing.Point(0, 2)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(824, 44)
        Me.pnlHeader.TabIndex = 73
        '
        'Label24
        '
        Me.Label24.AutoEllipsis = True
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.HighlightBorder = False
        Me.Label24.Location = New System.Drawing.Point(538, 22)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(2, 20)
        Me.Label24.TabIndex = 100
        Me.Label24.Text = "Label3"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.AutoEllipsis = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.HighlightBorder = False
        Me.Label32.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label32.Location = New System.Drawing.Point(456, 22)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(38, 20)
        Me.Label32.TabIndex = 99
        Me.Label32.Text = "Year"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.AutoEllipsis = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.HighlightBorder = False
        Me.Label31.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label31.Location = New System.Drawing.Point(366, 22)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(44, 20)
        Me.Label31.TabIndex = 98
        Me.Label31.Text = "Month"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoEllipsis = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.HighlightBorder = False
        Me.Label30.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label30.Location = New System.Drawing.Point(276, 22)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(44, 20)
        Me.Label30.TabIndex = 97
        Me.Label30.Text = "Week"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.AutoEllipsis = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.HighlightBorder = False
        Me.Label29.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label29.Location = New System.Drawing.Point(184, 22)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(46, 20)
        Me.Label29.TabIndex = 96
        Me.Label29.Text = "Day"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPrintSeparator
        '
        Me.lblPrintSeparator.AutoEllipsis = True
        Me.lblPrintSeparator.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPrintSeparator.HighlightBorder = False
        Me.lblPrintSeparator.Location = New System.Drawing.Point(306, 0)
        Me.lblPrintSeparator.Name = "lblPrintSeparator"
        Me.lblPrintSeparator.Size = New System.Drawing.Size(2, 20)
        Me.lblPrintSeparator.TabIndex = 95
        Me.lblPrintSeparator.Text = "Label3"
        Me.lblPrintSeparator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuPrint
        '
        Me.mnuPrint.Controls.Add(Me.Button34)
        Me.mnuPrint.Image = Nothing
        Me.mnuPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuPrint.Location = New System.Drawing.Point(308, 0)
        Me.mnuPrint.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuPrint.MenuText = "Print"
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.ShowMenuOnMouseMove = False
        Me.mnuPrint.Size = New System.Drawing.Size(42, 20)
        Me.mnuPrint.TabIndex = 94
        Me.mnuPrint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button34
        '
        Me.Button34.AutoEllipsis = True
        Me.Button34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button34.Location = New System.Drawing.Point(0, 0)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(42, 20)
        Me.Button34.TabIndex = 0
        Me.Button34.TabStop = False
        Me.Button34.Text = "Print"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(0, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(824, 2)
        Me.Label1.TabIndex = 66
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.AutoEllipsis = True
        Me.Label23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label23.HighlightBorder = False
        Me.Label23.Location = New System.Drawing.Point(364, 22)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(2, 20)
        Me.Label23.TabIndex = 88
        Me.Label23.Text = "Label3"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoEllipsis = True
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.HighlightBorder = False
        Me.Label16.Location = New System.Drawing.Point(454, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(2, 20)
        Me.Label16.TabIndex = 87
        Me.Label16.Text = "Label3"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoEllipsis = True
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.HighlightBorder = False
        Me.Label15.Location = New System.Drawing.Point(274, 22)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(2, 20)
        Me.Label15.TabIndex = 86
        Me.Label15.Text = "Label3"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.HighlightBorder = False
        Me.Label13.Location = New System.Drawing.Point(182, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(2, 20)
        Me.Label13.TabIndex = 85
        Me.Label13.Text = "Label3"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuNextYear
        '
        Me.mnuNextYear.BackColor = System.Drawing.SystemColors.ControlLight
        Me.mnuNextYear.Controls.Add(Me.Button29)
        Me.mnuNextYear.Controls.Add(Me.Button30)
        Me.mnuNextYear.Controls.Add(Me.Button31)
        Me.mnuNextYear.Controls.Add(Me.Button32)
        Me.mnuNextYear.Controls.Add(Me.Button33)
        Me.mnuNextYear.Font = New System.Drawing.Font("Marlett", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.mnuNextYear.Image = Nothing
        Me.mnuNextYear.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuNextYear.Location = New System.Drawing.Point(518, 22)
        Me.mnuNextYear.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuNextYear.MenuText = "4"
        Me.mnuNextYear.Name = "mnuNextYear"
        Me.mnuNextYear.ShowMenuOnMouseMove = False
        Me.mnuNextYear.Size = New System.Drawing.Size(20, 20)
        Me.mnuNextYear.TabIndex = 84
        Me.mnuNextYear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button29
        '
        Me.Button29.AutoEllipsis = True
        Me.Button29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button29.Location = New System.Drawing.Point(0, 0)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(20, 20)
        Me.Button29.TabIndex = 0
        Me.Button29.TabStop = False
        Me.Button29.Text = "Year >"
        '
        'Button30
        '
        Me.Button30.AutoEllipsis = True
        Me.Button30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button30.Location = New System.Drawing.Point(0, 0)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(20, 20)
        Me.Button30.TabIndex = 0
        Me.Button30.TabStop = False
        Me.Button30.Text = "< Year"
        '
        'Button31
        '
        Me.Button31.AutoEllipsis = True
        Me.Button31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button31.Location = New System.Drawing.Point(0, 0)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(20, 20)
        Me.Button31.TabIndex = 0
        Me.Button31.TabStop = False
        Me.Button31.Text = "Previous Month"
        '
        'Button32
        '
        Me.Button32.AutoEllipsis = True
        Me.Button32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button32.Location = New System.Drawing.Point(0, 0)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(20, 20)
        Me.Button32.TabIndex = 0
        Me.Button32.TabStop = False
        Me.Button32.Text = "Previous Year"
        '
        'Button33
        '
        Me.Button33.AutoEllipsis = True
        Me.Button33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button33.Location = New System.Drawing.Point(0, 0)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(20, 20)
        Me.Button33.TabIndex = 0
        Me.Button33.TabStop = False
        Me.Button33.Text = "Today"
        '
        'mnuNextMonth
        '
        Me.mnuNextMonth.BackColor = System.Drawing.SystemColors.ControlLight
        Me.mnuNextMonth.ContextMenu = Me.ctxNextMonths
        Me.mnuNextMonth.Controls.Add(Me.Button25)
        Me.mnuNextMonth.Controls.Add(Me.Button26)
        Me.mnuNextMonth.Controls.Add(Me.Button27)
        Me.mnuNextMonth.Controls.Add(Me.Button28)
        Me.mnuNextMonth.Font = New System.Drawing.Font("Marlett", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.mnuNextMonth.Image = Nothing
        Me.mnuNextMonth.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuNextMonth.Location = New System.Drawing.Point(434, 22)
        Me.mnuNextMonth.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuNextMonth.MenuText = "4"
        Me.mnuNextMonth.Name = "mnuNextMonth"
        Me.mnuNextMonth.ShowMenuOnMouseMove = False
        Me.mnuNextMonth.Size = New System.Drawing.Size(20, 20)
        Me.mnuNextMonth.TabIndex = 83
        Me.mnuNextMonth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button25
        '
        Me.Button25.AutoEllipsis = True
        Me.Button25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button25.Location = New System.Drawing.Point(0, 0)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(20, 20)
        Me.Button25.TabIndex = 0
        Me.Button25.TabStop = False
        Me.Button25.Text = "Month >"
        '
        'Button26
        '
        Me.Button26.AutoEllipsis = True
        Me.Button26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button26.Location = New System.Drawing.Point(0, 0)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(20, 20)
        Me.Button26.TabIndex = 0
        Me.Button26.TabStop = False
        Me.Button26.Text = "< Month"
        '
        'Button27
        '
        Me.Button27.AutoEllipsis = True
        Me.Button27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button27.Location = New System.Drawing.Point(0, 0)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(20, 20)
        Me.Button27.TabIndex = 0
        Me.Button27.TabStop = False
        Me.Button27.Text = "Previous Year"
        '
        'Button28
        '
        Me.Button28.AutoEllipsis = True
        Me.Button28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button28.Location = New System.Drawing.Point(0, 0)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(20, 20)
        Me.Button28.TabIndex = 0
        Me.Button28.TabStop = False
        Me.Button28.Text = "Today"
        '
        'mnuNextWeek
        '
        Me.mnuNextWeek.BackColor = System.Drawing.SystemColors.ControlLight
        Me.mnuNextWeek.Controls.Add(Me.Button21)
        Me.mnuNextWeek.Controls.Add(Me.Button22)
        Me.mnuNextWeek.Controls.Add(Me.Button23)
        Me.mnuNextWeek.Controls.Add(Me.Button24)
        Me.mnuNextWeek.Font = New System.Drawing.Font("Marlett", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.mnuNextWeek.Image = Nothing
        Me.mnuNextWeek.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuNextWeek.Location = New System.Drawing.Point(344, 22)
        Me.mnuNextWeek.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuNextWeek.MenuText = "4"
        Me.mnuNextWeek.Name = "mnuNextWeek"
        Me.mnuNextWeek.ShowMenuOnMouseMove = False
        Me.mnuNextWeek.Size = New System.Drawing.Size(20, 20)
        Me.mnuNextWeek.TabIndex = 82
        Me.mnuNextWeek.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button21
        '
        Me.Button21.AutoEllipsis = True
        Me.Button21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button21.Location = New System.Drawing.Point(0, 0)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(20, 20)
        Me.Button21.TabIndex = 0
        Me.Button21.TabStop = False
        Me.Button21.Text = "Week >"
        '
        'Button22
        '
        Me.Button22.AutoEllipsis = True
        Me.Button22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.Location = New System.Drawing.Point(0, 0)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(20, 20)
        Me.Button22.TabIndex = 0
        Me.Button22.TabStop = False
        Me.Button22.Text = "< Week"
        '
        'Button23
        '
        Me.Button23.AutoEllipsis = True
        Me.Button23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button23.Location = New System.Drawing.Point(0, 0)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(20, 20)
        Me.Button23.TabIndex = 0
        Me.Button23.TabStop = False
        Me.Button23.Text = "Previous Year"
        '
        'Button24
        '
        Me.Button24.AutoEllipsis = True
        Me.Button24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.Location = New System.Drawing.Point(0, 0)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(20, 20)
        Me.Button24.TabIndex = 0
        Me.Button24.TabStop = False
        Me.Button24.Text = "Today"
        '
        'mnuNextDay
        '
        Me.mnuNextDay.BackColor = System.Drawing.SystemColors.ControlLight
        Me.mnuNextDay.Controls.Add(Me.Button16)
        Me.mnuNextDay.Controls.Add(Me.Button17)
        Me.mnuNextDay.Controls.Add(Me.Button18)
        Me.mnuNextDay.Controls.Add(Me.Button19)
        Me.mnuNextDay.Controls.Add(Me.Button20)
        Me.mnuNextDay.Font = New System.Drawing.Font("Marlett", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.mnuNextDay.Image = Nothing
        Me.mnuNextDay.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuNextDay.Location = New System.Drawing.Point(254, 22)
        Me.mnuNextDay.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuNextDay.MenuText = "4"
        Me.mnuNextDay.Name = "mnuNextDay"
        Me.mnuNextDay.ShowMenuOnMouseMove = False
        Me.mnuNextDay.Size = New System.Drawing.Size(20, 20)
        Me.mnuNextDay.TabIndex = 81
        Me.mnuNextDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button16
        '
        Me.Button16.AutoEllipsis = True
        Me.Button16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Location = New System.Drawing.Point(0, 0)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(20, 20)
        Me.Button16.TabIndex = 0
        Me.Button16.TabStop = False
        Me.Button16.Text = "Day >"
        '
        'Button17
        '
        Me.Button17.AutoEllipsis = True
        Me.Button17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.Location = New System.Drawing.Point(0, 0)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(20, 20)
        Me.Button17.TabIndex = 0
        Me.Button17.TabStop = False
        Me.Button17.Text = "< Year"
        '
        'Button18
        '
        Me.Button18.AutoEllipsis = True
        Me.Button18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.Location = New System.Drawing.Point(0, 0)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(20, 20)
        Me.Button18.TabIndex = 0
        Me.Button18.TabStop = False
        Me.Button18.Text = "Previous Month"
        '
        'Button19
        '
        Me.Button19.AutoEllipsis = True
        Me.Button19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.Location = New System.Drawing.Point(0, 0)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(20, 20)
        Me.Button19.TabIndex = 0
        Me.Button19.TabStop = False
        Me.Button19.Text = "Previous Year"
        '
        'Button20
        '
        Me.Button20.AutoEllipsis = True
        Me.Button20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.Location = New System.Drawing.Point(0, 0)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(20, 20)
        Me.Button20.TabIndex = 0
        Me.Button20.TabStop = False
        Me.Button20.Text = "Today"
        '
        'mnuPreviousYear
        '
        Me.mnuPreviousYear.BackColor = System.Drawing.SystemColors.ControlLight
        Me.mnuPreviousYear.Controls.Add(Me.Button2)
        Me.mnuPreviousYear.Controls.Add(Me.Button3)
        Me.mnuPreviousYear.Controls.Add(Me.Button14)
        Me.mnuPreviousYear.Controls.Add(Me.Button15)
        Me.mnuPreviousYear.Font = New System.Drawing.Font("Marlett", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.mnuPreviousYear.Image = Nothing
        Me.mnuPreviousYear.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuPreviousYear.Location = New System.Drawing.Point(496, 22)
        Me.mnuPreviousYear.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuPreviousYear.MenuText = "3"
        Me.mnuPreviousYear.Name = "mnuPreviousYear"
        Me.mnuPreviousYear.ShowMenuOnMouseMove = False
        Me.mnuPreviousYear.Size = New System.Drawing.Size(20, 20)
        Me.mnuPreviousYear.TabIndex = 80
        Me.mnuPreviousYear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.AutoEllipsis = True
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(0, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(20, 20)
        Me.Button2.TabIndex = 0
        Me.Button2.TabStop = False
        Me.Button2.Text = "< Year"
        '
        'Button3
        '
        Me.Button3.AutoEllipsis = True
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(0, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(20, 20)
        Me.Button3.TabIndex = 0
        Me.Button3.TabStop = False
        Me.Button3.Text = "Previous Month"
        '
        'Button14
        '
        Me.Button14.AutoEllipsis = True
        Me.Button14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(0, 0)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(20, 20)
        Me.Button14.TabIndex = 0
        Me.Button14.TabStop = False
        Me.Button14.Text = "Previous Year"
        '
        'Button15
        '
        Me.Button15.AutoEllipsis = True
        Me.Button15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Location = New System.Drawing.Point(0, 0)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(20, 20)
        Me.Button15.TabIndex = 0
        Me.Button15.TabStop = False
        Me.Button15.Text = "Today"
        '
        'mnuPreviousDay
        '
        Me.mnuPreviousDay.BackColor = System.Drawing.SystemColors.ControlLight
        Me.mnuPreviousDay.Controls.Add(Me.Button10)
        Me.mnuPreviousDay.Controls.Add(Me.Button11)
        Me.mnuPreviousDay.Controls.Add(Me.Button12)
        Me.mnuPreviousDay.Controls.Add(Me.Button13)
        Me.mnuPreviousDay.Font = New System.Drawing.Font("Marlett", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.mnuPreviousDay.Image = Nothing
        Me.mnuPreviousDay.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuPreviousDay.Location = New System.Drawing.Point(232, 22)
        Me.mnuPreviousDay.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuPreviousDay.MenuText = "3"
        Me.mnuPreviousDay.Name = "mnuPreviousDay"
        Me.mnuPreviousDay.ShowMenuOnMouseMove = False
        Me.mnuPreviousDay.Size = New System.Drawing.Size(20, 20)
        Me.mnuPreviousDay.TabIndex = 79
        Me.mnuPreviousDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button10
        '
        Me.Button10.AutoEllipsis = True
        Me.Button10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(0, 0)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(20, 20)
        Me.Button10.TabIndex = 0
        Me.Button10.TabStop = False
        Me.Button10.Text = "< Day"
        '
        'Button11
        '
        Me.Button11.AutoEllipsis = True
        Me.Button11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(0, 0)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(20, 20)
        Me.Button11.TabIndex = 0
        Me.Button11.TabStop = False
        Me.Button11.Text = "Previous Week"
        '
        'Button12
        '
        Me.Button12.AutoEllipsis = True
        Me.Button12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(0, 0)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(20, 20)
        Me.Button12.TabIndex = 0
        Me.Button12.TabStop = False
        Me.Button12.Text = "Previous Year"
        '
        'Button13
        '
        Me.Button13.AutoEllipsis = True
        Me.Button13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(0, 0)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(20, 20)
        Me.Button13.TabIndex = 0
        Me.Button13.TabStop = False
        Me.Button13.Text = "Today"
        '
        'mnuPreviousWeek
        '
        Me.mnuPreviousWeek.BackColor = System.Drawing.SystemColors.ControlLight
        Me.mnuPreviousWeek.Controls.Add(Me.Button7)
        Me.mnuPreviousWeek.Controls.Add(Me.Button8)
        Me.mnuPreviousWeek.Controls.Add(Me.Button9)
        Me.mnuPreviousWeek.Font = New System.Drawing.Font("Marlett", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.mnuPreviousWeek.Image = Nothing
        Me.mnuPreviousWeek.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuPreviousWeek.Location = New System.Drawing.Point(322, 22)
        Me.mnuPreviousWeek.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuPreviousWeek.MenuText = "3"
        Me.mnuPreviousWeek.Name = "mnuPreviousWeek"
        Me.mnuPreviousWeek.ShowMenuOnMouseMove = False
        Me.mnuPreviousWeek.Size = New System.Drawing.Size(20, 20)
        Me.mnuPreviousWeek.TabIndex = 78
        Me.mnuPreviousWeek.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button7
        '
        Me.Button7.AutoEllipsis = True
        Me.Button7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(0, 0)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(20, 20)
        Me.Button7.TabIndex = 0
        Me.Button7.TabStop = False
        Me.Button7.Text = "< Week"
        '
        'Button8
        '
        Me.Button8.AutoEllipsis = True
        Me.Button8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(0, 0)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(20, 20)
        Me.Button8.TabIndex = 0
        Me.Button8.TabStop = False
        Me.Button8.Text = "Previous Year"
        '
        'Button9
        '
        Me.Button9.AutoEllipsis = True
        Me.Button9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(0, 0)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(20, 20)
        Me.Button9.TabIndex = 0
        Me.Button9.TabStop = False
        Me.Button9.Text = "Today"
        '
        'mnuPreviousMonth
        '
        Me.mnuPreviousMonth.BackColor = System.Drawing.SystemColors.ControlLight
        Me.mnuPreviousMonth.ContextMenu = Me.ctxPreviousMonths
        Me.mnuPreviousMonth.Controls.Add(Me.Button4)
        Me.mnuPreviousMonth.Controls.Add(Me.Button5)
        Me.mnuPreviousMonth.Controls.Add(Me.Button6)
        Me.mnuPreviousMonth.Font = New System.Drawing.Font("Marlett", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.mnuPreviousMonth.Image = Nothing
        Me.mnuPreviousMonth.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuPreviousMonth.Location = New System.Drawing.Point(412, 22)
        Me.mnuPreviousMonth.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuPreviousMonth.MenuText = "3"
        Me.mnuPreviousMonth.Name = "mnuPreviousMonth"
        Me.mnuPreviousMonth.ShowMenuOnMouseMove = False
        Me.mnuPreviousMonth.Size = New System.Drawing.Size(20, 20)
        Me.mnuPreviousMonth.TabIndex = 77
        Me.mnuPreviousMonth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button4
        '
        Me.Button4.AutoEllipsis = True
        Me.Button4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(0, 0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(20, 20)
        Me.Button4.TabIndex = 0
        Me.Button4.TabStop = False
        Me.Button4.Text = "< Month"
        '
        'Button5
        '
        Me.Button5.AutoEllipsis = True
        Me.Button5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(0, 0)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(20, 20)
        Me.Button5.TabIndex = 0
        Me.Button5.TabStop = False
        Me.Button5.Text = "Previous Year"
        '
        'Button6
        '
        Me.Button6.AutoEllipsis = True
        Me.Button6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(0, 0)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(20, 20)
        Me.Button6.TabIndex = 0
        Me.Button6.TabStop = False
        Me.Button6.Text = "Today"
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(0, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(824, 2)
        Me.Label3.TabIndex = 76
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuToday
        '
        Me.mnuToday.Controls.Add(Me.Button1)
        Me.mnuToday.Image = Nothing
        Me.mnuToday.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuToday.Location = New System.Drawing.Point(142, 22)
        Me.mnuToday.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuToday.MenuText = "Today"
        Me.mnuToday.Name = "mnuToday"
        Me.mnuToday.ShowMenuOnMouseMove = False
        Me.mnuToday.Size = New System.Drawing.Size(40, 20)
        Me.mnuToday.TabIndex = 74
        Me.mnuToday.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.AutoEllipsis = True
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(40, 20)
        Me.Button1.TabIndex = 0
        Me.Button1.TabStop = False
        Me.Button1.Text = "Today"
        '
        'lblViewSeparator
        '
        Me.lblViewSeparator.AutoEllipsis = True
        Me.lblViewSeparator.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblViewSeparator.HighlightBorder = False
        Me.lblViewSeparator.Location = New System.Drawing.Point(216, 0)
        Me.lblViewSeparator.Name = "lblViewSeparator"
        Me.lblViewSeparator.Size = New System.Drawing.Size(2, 20)
        Me.lblViewSeparator.TabIndex = 60
        Me.lblViewSeparator.Text = "Label3"
        Me.lblViewSeparator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDate
        '
        Me.lblDate.AutoEllipsis = True
        Me.lblDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.HighlightBorder = False
        Me.lblDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDate.Location = New System.Drawing.Point(4, 22)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(34, 20)
        Me.lblDate.TabIndex = 71
        Me.lblDate.Text = "Date:"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblView
        '
        Me.lblView.AutoEllipsis = True
        Me.lblView.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblView.HighlightBorder = False
        Me.lblView.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblView.Location = New System.Drawing.Point(218, 0)
        Me.lblView.Name = "lblView"
        Me.lblView.Size = New System.Drawing.Size(34, 20)
        Me.lblView.TabIndex = 63
        Me.lblView.Text = "View:"
        Me.lblView.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mcbView
        '
        Me.mcbView.BuildingComboBox = False
        Me.mcbView.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.OnlyBooked
        Me.mcbView.ComboBoxBackColor = System.Drawing.SystemColors.Window
        Me.mcbView.DataSource = Nothing
        Me.mcbView.DisplayMember = ""
        Me.mcbView.DroppedDown = False
        Me.mcbView.LabelText = ""
        Me.mcbView.Location = New System.Drawing.Point(252, 0)
        Me.mcbView.Name = "mcbView"
        Me.mcbView.SelectedBuildings = CType(resources.GetObject("mcbView.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.mcbView.SelectedIndex = -1
        Me.mcbView.SelectedItem = Nothing
        Me.mcbView.SelectedValue = -9999
        Me.mcbView.Size = New System.Drawing.Size(54, 20)
        Me.mcbView.TabIndex = 62
        Me.mcbView.ValueMember = ""
        '
        'mcbBuilding
        '
        Me.mcbBuilding.BuildingComboBox = True
        Me.mcbBuilding.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.OnlyBooked
        Me.mcbBuilding.ComboBoxBackColor = System.Drawing.SystemColors.Window
        Me.mcbBuilding.DataSource = Nothing
        Me.mcbBuilding.DisplayMember = ""
        Me.mcbBuilding.DroppedDown = False
        Me.mcbBuilding.LabelText = ""
        Me.mcbBuilding.Location = New System.Drawing.Point(4, 0)
        Me.mcbBuilding.Name = "mcbBuilding"
        Me.mcbBuilding.SelectedBuildings = CType(resources.GetObject("mcbBuilding.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.mcbBuilding.SelectedIndex = -1
        Me.mcbBuilding.SelectedItem = Nothing
        Me.mcbBuilding.SelectedValue = 0
        Me.mcbBuilding.Size = New System.Drawing.Size(212, 20)
        Me.mcbBuilding.TabIndex = 0
        Me.mcbBuilding.ValueMember = ""
        '
        'mdtDate
        '
        Me.mdtDate.BuildingID = 0
        Me.mdtDate.DateFormat = Nothing
        Me.mdtDate.DateSelected = New Date(CType(0, Long))
        Me.mdtDate.Location = New System.Drawing.Point(38, 22)
        Me.mdtDate.Name = "mdtDate"
        Me.mdtDate.Size = New System.Drawing.Size(104, 20)
        Me.mdtDate.TabIndex = 1
        '
        'mcbTimeZone
        '
        Me.mcbTimeZone.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mcbTimeZone.BuildingComboBox = False
        Me.mcbTimeZone.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.OnlyBooked
        Me.mcbTimeZone.ComboBoxBackColor = System.Drawing.SystemColors.Window
        Me.mcbTimeZone.DataSource = Nothing
        Me.mcbTimeZone.DisplayMember = ""
        Me.mcbTimeZone.DroppedDown = False
        Me.mcbTimeZone.LabelText = ""
        Me.mcbTimeZone.Location = New System.Drawing.Point(590, 0)
        Me.mcbTimeZone.Name = "mcbTimeZone"
        Me.mcbTimeZone.SelectedBuildings = CType(resources.GetObject("mcbTimeZone.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.mcbTimeZone.SelectedIndex = -1
        Me.mcbTimeZone.SelectedItem = Nothing
        Me.mcbTimeZone.SelectedValue = -9999
        Me.mcbTimeZone.Size = New System.Drawing.Size(140, 20)
        Me.mcbTimeZone.TabIndex = 69
        Me.mcbTimeZone.ValueMember = ""
        '
        'mnuRefresh
        '
        Me.mnuRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuRefresh.Image = Nothing
        Me.mnuRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuRefresh.Location = New System.Drawing.Point(730, 0)
        Me.mnuRefresh.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuRefresh.MenuText = "Refresh"
        Me.mnuRefresh.Name = "mnuRefresh"
        Me.mnuRefresh.ShowMenuOnMouseMove = False
        Me.mnuRefresh.Size = New System.Drawing.Size(46, 20)
        Me.mnuRefresh.TabIndex = 61
        Me.mnuRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoEllipsis = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(776, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(2, 20)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "Label2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTimeZone
        '
        Me.lblTimeZone.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTimeZone.AutoEllipsis = True
        Me.lblTimeZone.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeZone.HighlightBorder = False
        Me.lblTimeZone.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTimeZone.Location = New System.Drawing.Point(526, 0)
        Me.lblTimeZone.Name = "lblTimeZone"
        Me.lblTimeZone.Size = New System.Drawing.Size(64, 20)
        Me.lblTimeZone.TabIndex = 70
        Me.lblTimeZone.Text = "Time Zone:"
        Me.lblTimeZone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuOptions
        '
        Me.mnuOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mnuOptions.Image = Nothing
        Me.mnuOptions.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuOptions.Location = New System.Drawing.Point(776, 0)
        Me.mnuOptions.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuOptions.MenuText = "Options"
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.ShowMenuOnMouseMove = False
        Me.mnuOptions.Size = New System.Drawing.Size(48, 20)
        Me.mnuOptions.TabIndex = 17
        Me.mnuOptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmrInitialLoad
        '
        Me.tmrInitialLoad.Interval = 1
        '
        'tmrBookFocus
        '
        '
        'clrHighlightEmptyRooms
        '
        '
        'tmrRefreshBook
        '
        '
        'Label22
        '
        Me.Label22.AutoEllipsis = True
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label22.HighlightBorder = False
        Me.Label22.Location = New System.Drawing.Point(0, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(824, 2)
        Me.Label22.TabIndex = 72
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(0, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(684, 2)
        Me.Label6.TabIndex = 0
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuCheckIn
        '
        Me.mnuCheckIn.Index = 8
        Me.mnuCheckIn.Text = "Check In"
        '
        'Book
        '
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.pnlBook)
        Me.Name = "Book"
        Me.Size = New System.Drawing.Size(824, 556)
        Me.pnlBook.ResumeLayout(False)
        Me.pnlBookings.ResumeLayout(False)
        Me.pnlBookingsBodyBase.ResumeLayout(False)
        Me.pnlBookingsBody.ResumeLayout(False)
        Me.pnlBookingsHeaderBase.ResumeLayout(False)
        Me.pnlRoom.ResumeLayout(False)
        Me.pnlRoomsBodyBase.ResumeLayout(False)
        Me.pnlRoomsBody.ResumeLayout(False)
        Me.pnlRoomsHeader.ResumeLayout(False)
        Me.mnuResetRooms.ResumeLayout(False)
        Me.mnuFilterRooms.ResumeLayout(False)
        Me.pnlHeader.ResumeLayout(False)
        Me.mnuPrint.ResumeLayout(False)
        Me.mnuNextYear.ResumeLayout(False)
        Me.mnuNextMonth.ResumeLayout(False)
        Me.mnuNextWeek.ResumeLayout(False)
        Me.mnuNextDay.ResumeLayout(False)
        Me.mnuPreviousYear.ResumeLayout(False)
        Me.mnuPreviousDay.ResumeLayout(False)
        Me.mnuPreviousWeek.ResumeLayout(False)
        Me.mnuPreviousMonth.ResumeLayout(False)
        Me.mnuToday.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
