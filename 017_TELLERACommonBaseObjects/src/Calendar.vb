' Partial declaration of a user control that shows month and year labels and numbered link labels
' arranged in panels, and holds private state for the shown month and year, a start and end date,
' several Boolean options and a MonthChanged event.
Imports TELLERA.Common.Data.Data

<System.Drawing.ToolboxBitmap("C:\dev\TELLERA .NET\TELLERA.ico")> _
Partial Public Class Calendar
	Inherits System.Windows.Forms.UserControl


#Region " Windows Form Designer generated code "

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' WithEvents lets methods of this class attach to these controls' events through Handles
	''' clauses, and Friend makes the controls reachable from other code in the same assembly.
	''' </summary>
	Friend WithEvents Label1 As TELLERA.Common.Controls.Label
	Friend WithEvents pnlMonth As System.Windows.Forms.Panel
	Friend WithEvents lblYear As TELLERA.Common.Controls.Label
	Friend WithEvents lblMonth As TELLERA.Common.Controls.Label
	Friend WithEvents pnlCalendar As System.Windows.Forms.Panel
	Friend WithEvents pnlWeekDay7 As System.Windows.Forms.Panel
	''' <summary>
	''' The link labels declared under each weekday panel are numbered seven apart, so 07, 14, 21,
	''' 28, 35 and 42 differ by one step of seven each.
	''' </summary>
	Friend WithEvents lbl42 As System.Windows.Forms.LinkLabel
	Friend WithEvents lbl35 As System.Windows.Forms.LinkLabel
	Friend WithEvents lbl28 As System.Windows.Forms.LinkLabel
	Friend WithEvents lbl21 As System.Windows.Forms.LinkLabel
	Friend WithEvents lbl14 As System.Windows.Forms.LinkLabel
	Friend WithEvents lbl07 As System.Windows.Forms.LinkLabel
	Friend WithEvents pnlWeekDay6 As System.Windows.Forms.Panel
	Friend WithEvents lbl41 As System.Windows.Forms.LinkLabel
	Friend WithEvents lbl34 As System.Windows.Forms.LinkLabel
	Friend WithEvents lbl27 As System.Windows.Forms.LinkLabel
	Friend WithEvents lbl20 As System.Windows.Forms.LinkLabel
	Friend WithEvents lbl13 As System.Windows.Forms.LinkLabel
	Friend WithEvents lbl06 As System.Windows.Forms.LinkLabel
	Friend WithEvents pnlWeekDay5 As System.Windows.Forms.Panel
	Friend WithEvents lbl40 As System.Windows.Forms.LinkLabel
	Friend WithEvents lbl33 As System.Windows.Forms.LinkLabel
	Friend WithEvents lbl26 As System.Windows.Forms.LinkLabel
	Friend WithEvents lbl19 As System.Windows.Forms.LinkLabel
	Friend WithEvents lbl12 As System.Windows.Forms.LinkLabel
	Friend WithEvents lbl05 As System.Windows.Forms.LinkLabel
	Friend WithEvents lblSelectMonth As TELLERA.Common.Controls.Label
	Friend WithEvents lblSelectMonthLine0 As TELLERA.Common.Controls.Label
	Friend WithEvents pnlBase As System.Windows.Forms.Panel
	Friend WithEvents tipHoliday As System.Windows.Forms.ToolTip
#End Region

#Region " Variables "
	Private intMonth As Integer
	Private intYear As Integer
	Private intMonthIncrement As Integer
	Private intBuildingID As Integer
	Private blnLockDateSelectors As Boolean
	Private blnSingleSelect As Boolean
	Private blnLockHeaderSelectors As Boolean
	Private blnViewHolidays As Boolean
	Private blnNavigationWait As Boolean
	Private blnFirstDayIsMonday As Boolean
	Private blnFirstDayIsThursday As Boolean
	Private blnOverrideInitialSetup As Boolean
	''' <summary>
	''' A start and an end DateTime kept together as a pair.
	''' </summary>
	Private dteStartDate As DateTime
	Private dteEndDate As DateTime
	''' <summary>
	''' Declared without WithEvents, so Handles clauses cannot attach to this label's events; it is
	''' a plain Windows Forms Label, unlike the TELLERA labels above.
	''' </summary>
	Private lblSingleSelect As System.Windows.Forms.Label
	''' <summary>
	''' Any handler must match the MonthChangedEventHandler delegate's signature.
	''' </summary>
	Public Event MonthChanged As MonthChangedEventHandler
	Private blnAllowBuildingClosedSelection As Boolean

#End Region

#Region " Properties "

#End Region

End Class
