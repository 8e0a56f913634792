Partial Public Class Calendar
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer

    Private adteDatesSelected As New ArrayList()
    Private alblWeekendLabels As New ArrayList()
    Private adteClosed As New ArrayList()
    Private adteHolidays As New ArrayList()
    Private astcDayTextLabels As New ArrayList()
    Private alblDayTextLabels As New ArrayList()

    ' Description: Add ability for class to tell whether users are still allowed to 
    ' view/make edits on the selected date depending on a "Booking lock date" specified
    ' in Maintenance
    Private blnCheckBookingLockDate As Boolean = True

    Private blnEventHandlersSet As Boolean = True

    Public Property CalendarDayTextLabelColor As System.Drawing.Color

#Region " Sub Routines "
    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Together with AllPaintingInWmPaint, drawing goes to an off-screen buffer and the
        ' separate background erase is skipped, which keeps the many day labels from flickering
        ' when the month is redrawn.
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        ' A Color auto-property would otherwise start as Color.Empty. A value set by a host form's
        ' designer code is applied after this constructor and replaces this default.
        CalendarDayTextLabelColor = Drawing.Color.OrangeRed

    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when reached from the finalizer, where managed objects must not be
        ' touched; components stays Nothing if the designer added no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always runs, on both the disposing and finalizer paths, so the base control releases its
        ' own resources.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
