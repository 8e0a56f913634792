' Declares the controls and state of a DataDynamics ActiveReports report that lays out rooms
' against hour columns. It has header and footer sections, title labels, hour captions, per-row
' cells, totals and rule lines. Every control is a Friend WithEvents field, so any part of the
' class can attach event handlers to it with Handles clauses. The private integer and boolean
' fields at the end are not controls; they hold state shared by whatever members of this class
' read and set them.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class rptRoomUtilizationByHour
    Inherits DataDynamics.ActiveReports.ActiveReport
    ''' <summary>
    ''' ActiveReports prints a ReportHeader section once at the start of the report and a
    ''' ReportFooter section once at its end, so controls placed in them do not repeat per row.
    ''' </summary>
    Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' The hour columns come as parallel sets of fifteen controls each, matched by the suffix 0 to
    ''' 14. The sets are the header caption, detail cell, building subtotal, grand total, graph
    ''' caption, bar and bar text. Adding or removing a column means changing every set together so
    ''' the suffixes still line up.
    ''' </summary>
    Friend WithEvents lblHour0 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' lblPercentages is declared between lblHour0 and lblHour1, but declaration order has no
    ''' effect on column matching. Columns pair up only by the numeric suffix in each name.
    ''' </summary>
    Friend WithEvents lblPercentages As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour1 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour3 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour4 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour5 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour6 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour7 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour8 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour9 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour10 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour11 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour12 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' This member is spelled lblhour13 while its neighbours use lblHour. Visual Basic identifiers
    ''' ignore case, so code that writes lblHour13 still binds to this field.
    ''' </summary>
    Friend WithEvents lblhour13 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour14 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label30 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' The Line fields are not numbered in order: Line18 is declared after Line33, and the next
    ''' block runs Line6, Line36 to Line49, then Line81 to Line87. A line's number therefore says
    ''' nothing about its position or which column it borders.
    ''' </summary>
    Friend WithEvents Line17 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line19 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line20 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line21 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line22 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line23 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line24 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line25 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line26 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line27 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line28 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line29 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line30 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line31 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line32 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line33 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line18 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line34 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line35 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' Per-row detail cells: the room, one cell per column suffix 0 to 14, and a row total in
    ''' txtTotal.
    ''' </summary>
    Friend WithEvents txtRoom As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' txtColumn fields pair with the captions by suffix. For example, the cell under caption
    ''' lblHour3 is txtColumn3, and the last one, txtColumn14, sits under lblHour14.
    ''' </summary>
    Friend WithEvents txtColumn0 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtColumn1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtColumn2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtColumn3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtColumn4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtColumn5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtColumn6 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtColumn7 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtColumn8 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtColumn9 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtColumn10 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtColumn11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtColumn12 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtColumn13 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtColumn14 As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' txtTotal is the last per-row cell and has no suffix, so it stays outside the fifteen-member
    ''' numbered set.
    ''' </summary>
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line36 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line37 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line38 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line39 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line40 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line41 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line42 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line43 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line44 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line45 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line46 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line47 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line48 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line49 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' This block jumps from Line49 to Line81. Anything that finds lines by composing names from a
    ''' running counter would not reach these seven.
    ''' </summary>
    Friend WithEvents Line81 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line82 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line83 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line84 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line85 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line86 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line87 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' Per-building count shown alongside the building subtotals.
    ''' </summary>
    Friend WithEvents txtBuildingResultsCount As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' linGT0 carries a suffix but is the only Line field with this prefix. It is not part of a
    ''' fifteen-member set like the hour columns.
    ''' </summary>
    Friend WithEvents linGT0 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' These private fields are plain fields, not WithEvents controls, so they carry no events and
    ''' never appear on the page. An Integer field starts at 0 and the Boolean blnChart starts at
    ''' False until code in this class assigns them. Any read before assignment therefore sees those
    ''' defaults.
    ''' </summary>
    Private intDayCount As Integer
    Private intResultsCount As Integer
    ''' <summary>
    ''' intStartHour, intEndHour and intTimeframeStartHour are three separate integers. Nothing in
    ''' the declarations ties them together or limits their range, so any ordering between them must
    ''' be kept by the code that sets them.
    ''' </summary>
    Private intStartHour As Integer
    Private intEndHour As Integer
    Private intTimeframeStartHour As Integer
    Private blnChart As Boolean
End Class
