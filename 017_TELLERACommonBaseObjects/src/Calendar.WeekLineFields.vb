' Declares, for the Calendar user control, the fields that hold a grid of week-day line labels,
' the week-day header and day-name panels with their labels, a month/year context menu, a
' navigation timer and the back and forward month and year labels. Each field is Friend
' WithEvents. A method in the class with a Handles clause on one of them is attached to whatever
' control the field currently holds, and is moved over when the field is reassigned. Friend access
' also lets other code in the same assembly reach these controls.
Partial Class Calendar
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents lblWeekDay5Line2 As TELLERA.Common.Controls.Label
    Friend WithEvents lblWeekDay5Line3 As TELLERA.Common.Controls.Label
    Friend WithEvents lblWeekDay5Line4 As TELLERA.Common.Controls.Label
    Friend WithEvents lblWeekDay5Line5 As TELLERA.Common.Controls.Label
    Friend WithEvents lblWeekDay6Line0 As TELLERA.Common.Controls.Label
    Friend WithEvents lblWeekDay6Line1 As TELLERA.Common.Controls.Label
    Friend WithEvents lblWeekDay6Line2 As TELLERA.Common.Controls.Label
    Friend WithEvents lblWeekDay6Line3 As TELLERA.Common.Controls.Label
    Friend WithEvents lblWeekDay6Line4 As TELLERA.Common.Controls.Label
    Friend WithEvents lblWeekDay6Line5 As TELLERA.Common.Controls.Label
    Friend WithEvents lblWeekDay7Line0 As TELLERA.Common.Controls.Label
    Friend WithEvents lblWeekDay7Line1 As TELLERA.Common.Controls.Label
    Friend WithEvents lblWeekDay7Line2 As TELLERA.Common.Controls.Label
    Friend WithEvents lblWeekDay7Line3 As TELLERA.Common.Controls.Label
    Friend WithEvents lblWeekDay7Line4 As TELLERA.Common.Controls.Label
    Friend WithEvents lblWeekDay7Line5 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlWeekDayHeader As System.Windows.Forms.Panel
    Friend WithEvents pnlDayNames As System.Windows.Forms.Panel
    Friend WithEvents lblDayName7 As TELLERA.Common.Controls.Label
    Friend WithEvents lblDayNameLine6 As TELLERA.Common.Controls.Label
    Friend WithEvents lblDayName6 As TELLERA.Common.Controls.Label
    Friend WithEvents lblDayNameLine5 As TELLERA.Common.Controls.Label
    Friend WithEvents lblDayName5 As TELLERA.Common.Controls.Label
    Friend WithEvents lblDayNameLine4 As TELLERA.Common.Controls.Label
    Friend WithEvents lblDayName4 As TELLERA.Common.Controls.Label
    Friend WithEvents lblDayNameLine3 As TELLERA.Common.Controls.Label
    Friend WithEvents lblDayName3 As TELLERA.Common.Controls.Label
    Friend WithEvents lblDayNameLine2 As TELLERA.Common.Controls.Label
    Friend WithEvents lblDayName2 As TELLERA.Common.Controls.Label
    Friend WithEvents lblDayNameLine1 As TELLERA.Common.Controls.Label
    Friend WithEvents lblDayName1 As TELLERA.Common.Controls.Label
    Friend WithEvents lblDayNameLine0 As TELLERA.Common.Controls.Label
    Friend WithEvents ctxMonthYear As System.Windows.Forms.ContextMenu
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so a Tick handler can update these
    ''' labels directly, without marshalling through Invoke.
    ''' </summary>
    Friend WithEvents tmrNavigate As System.Windows.Forms.Timer
    Friend WithEvents lblBackMonth As TELLERA.Common.Controls.Label
    Friend WithEvents lblBackYear As TELLERA.Common.Controls.Label
    Friend WithEvents lblForwardMonth As TELLERA.Common.Controls.Label
    Friend WithEvents lblForwardYear As TELLERA.Common.Controls.Label
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents lblWeekDayHeaderLine0 As TELLERA.Common.Controls.Label
End Class
