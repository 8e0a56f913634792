' Lays out an ActiveReports report as a grid of resource rows against fifteen hour columns,
' grouped by category, with row totals, a set of chart bar captions, and a report header and
' footer. The class is Partial, so its other parts compile into the same type and share these
' fields. Each control is declared WithEvents, so handlers in any part of the class can attach to
' it with Handles clauses. Declaring a field places nothing on the page: each control's position
' and size come from its own properties, so the field order says nothing about the layout. Five
' private integers at the end hold counts and hour values for one report instance.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptResourceUtilizationByHour
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' ActiveReports prints a report header once per run, before the first group header, not once
    ''' per page.
    ''' </summary>
    Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    ''' <summary>
    ''' Printed once after the last group footer, so anything placed here comes after every category
    ''' has been printed.
    ''' </summary>
    Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Line controls only draw a stroke; they take no data. Their numbers are naming only and carry
    ''' no meaning for the report.
    ''' </summary>
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' Unlike a Label, an ActiveReports TextBox has a DataField property, so this one can take its
    ''' text from the data source as well as from code.
    ''' </summary>
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Each per-hour set (lblHourN, txtColumnN, txtTotalColumnN, lblGraphHourN, lblHourNBar,
    ''' lblHourNBarText) runs from 0 to 14, so there are 15 hour columns. A column added or removed
    ''' here needs a matching control in every set under the same index.
    ''' </summary>
    Friend WithEvents lblHour0 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label15 As DataDynamics.ActiveReports.Label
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
    ''' Visual Basic resolves names without regard to case, so this field is still reached as
    ''' lblHour13, the same as its neighbours.
    ''' </summary>
    Friend WithEvents lblhour13 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Last of the fifteen header captions; index 14 is the upper end of every per-hour set
    ''' declared in this class.
    ''' </summary>
    Friend WithEvents lblHour14 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label30 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Nineteen Line controls are declared from here down to Line35. Their numbers run out of order
    ''' (Line18 comes after Line33), so a line's number gives no clue to where it is drawn.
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
    ''' Declared just ahead of the fifteen txtColumn cells and txtTotal; together these seventeen
    ''' TextBoxes make up one row of the grid.
    ''' </summary>
    Friend WithEvents txtResource As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Detail cell for one resource row. Index N lines up with header label lblHourN above it and
    ''' with txtTotalColumnN below it.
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
    ''' Row total beside the 15 hour cells; txtReportTotal is the matching figure in the report
    ''' footer.
    ''' </summary>
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Another nineteen Line controls: Line6, Line36 to Line50, and then Line16, Line15 and Line14
    ''' in falling order.
    ''' </summary>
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
    Friend WithEvents Line50 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line16 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line15 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line14 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' Shape2 and shpChart are Shape controls. A Shape draws a rectangle, rounded rectangle or
    ''' ellipse and holds no value, so nothing is bound to either of them.
    ''' </summary>
    Friend WithEvents Shape2 As DataDynamics.ActiveReports.Shape
    Friend WithEvents shpChart As DataDynamics.ActiveReports.Shape
    ''' <summary>
    ''' Value captions for the chart bars. Their declaration order here does not set their position
    ''' on the page.
    ''' </summary>
    Friend WithEvents lblHour11BarText As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour14BarText As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour13BarText As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour12BarText As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour10BarText As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour9BarText As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour8BarText As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour7BarText As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour6BarText As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour5BarText As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour4BarText As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour3BarText As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour2BarText As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour1BarText As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Index 0 is declared last in this set, while the header captions and the detail cells above
    ''' declare index 0 first.
    ''' </summary>
    Friend WithEvents lblHour0BarText As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Nineteen more Line controls: Line54 to Line71, followed by Line87.
    ''' </summary>
    Friend WithEvents Line54 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line55 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line56 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line57 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line58 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line59 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line60 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line61 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line62 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line63 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line64 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line65 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line66 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line67 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line68 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line69 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line70 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line71 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line87 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' ActiveReports starts a new group whenever the group key changes between consecutive rows.
    ''' Rows from the same category must therefore arrive together, or a category is split into
    ''' several groups.
    ''' </summary>
    Friend WithEvents ghCategory As DataDynamics.ActiveReports.GroupHeader
    ''' <summary>
    ''' Closes each category group that ghCategory opens. ActiveReports prints it after the last
    ''' consecutive row with the same group key and before the next group header.
    ''' </summary>
    Friend WithEvents gfCategory As DataDynamics.ActiveReports.GroupFooter
    ''' <summary>
    ''' Sixteen TextBoxes, TextBox1 to TextBox16. That is one more than the fifteen hour columns,
    ''' the same count as the txtColumn cells plus txtTotal. Which box lines up with which column
    ''' follows only from their positions, not from their numbers.
    ''' </summary>
    Friend WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox6 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox7 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox8 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox9 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox10 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox12 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox13 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox14 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox15 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox16 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Eighteen Line controls: Line1, Line2, Line4 and then Line72 to Line86.
    ''' </summary>
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line72 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line73 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line74 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line75 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line76 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line77 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line78 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line79 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line80 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line81 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line82 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line83 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line84 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line85 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line86 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' Category caption printed in the group header above that category's resource rows.
    ''' </summary>
    Friend WithEvents txtCategory As DataDynamics.ActiveReports.TextBox
#End Region

    ''' <summary>
    ''' Integer fields start at 0 when the report object is created and keep their values for the
    ''' life of that instance. Running the same instance a second time carries the old values over
    ''' unless they are set again. A count left at 0 must not be used as a divisor.
    ''' </summary>
    Private intDayCount As Integer
    Private intResultsCount As Integer
    ''' <summary>
    ''' If this field and intEndHour bound the hours shown, counted inclusively, the span must fit
    ''' the fifteen column sets. For example, 8 to 22 gives 22 - 8 + 1 = 15, which fills indexes 0
    ''' to 14. A range of 8 to 23 gives 16 hours and leaves one with no control to fill.
    ''' </summary>
    Private intStartHour As Integer
    Private intEndHour As Integer
    ''' <summary>
    ''' A separate field from intStartHour. Both default to 0, so the two are equal until one of
    ''' them is assigned.
    ''' </summary>
    Private intTimeframeStartHour As Integer

End Class
