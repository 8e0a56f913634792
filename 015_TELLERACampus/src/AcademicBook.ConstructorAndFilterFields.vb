' Declares the user control's label lists, highlight colours and WithEvents controls, and a
' constructor that runs the designer setup and then switches on double-buffered painting.
Partial Class AcademicBook
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents tmrBookFocus As System.Windows.Forms.Timer

    Private BuildingLinkColor As System.Drawing.Color = System.Drawing.SystemColors.Highlight
    ''' <summary>
    ''' Field initialisers run before the constructor body, so these lists already exist, empty,
    ''' when InitializeComponent is called.
    ''' </summary>
    Private alblBuildings As New System.Collections.Generic.List(Of TELLERA.Common.Controls.BookRoomLabel)
    Private alblBookingLabels As New System.Collections.Generic.List(Of System.Windows.Forms.Label)
    Private alblComboRoomComponents As New System.Collections.Generic.List(Of System.Windows.Forms.Label)
    Private alblBuildingHours As New System.Collections.Generic.List(Of TELLERA.Common.Controls.BookLabel)
    ''' <summary>
    ''' These colours come from the system palette, so they follow the user's Windows colour scheme.
    ''' </summary>
    Private RoomHighlightColor As System.Drawing.Color = System.Drawing.SystemColors.ControlDark
    Private RoomTextHighlightColor As System.Drawing.Color = System.Drawing.SystemColors.Window

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'To speed redrawing
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        ' With AllPaintingInWmPaint the control skips the separate background erase, and together
        ' with the double buffer this keeps redraws from flickering.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
        'End Redraw Speed-up code
    End Sub

    ''' <summary>
    ''' Being WithEvents, any method with a matching Handles clause is connected whenever a control
    ''' is assigned to this field.
    ''' </summary>
    Friend WithEvents tmrInitialLoad As System.Windows.Forms.Timer
    Friend WithEvents clrHighlightEmptyRooms As System.Windows.Forms.ColorDialog
    Friend WithEvents tipBook As System.Windows.Forms.ToolTip
    Friend WithEvents mcbTerm As TELLERA.Common.Controls.MenuComboBox
    Friend WithEvents mcbDomain As TELLERA.Common.Controls.MenuComboBox
    Friend WithEvents mcbScenario As TELLERA.Common.Controls.MenuComboBox
    Friend WithEvents mnuPrint As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Label36 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlType As System.Windows.Forms.Panel
    Friend WithEvents pnlRoomFilter As System.Windows.Forms.Panel
    Friend WithEvents rdoInstructor As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoRoom As TELLERA.Common.Controls.RadioButton
    Friend WithEvents pnlInstructorFilter As System.Windows.Forms.Panel
    Friend WithEvents chkIncludeUnassigned As TELLERA.Common.Controls.CheckBox
    Friend WithEvents mnuDisplay As TELLERA.Common.Controls.MenuItem
#End Region

End Class
