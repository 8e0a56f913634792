' Declares the fields of an ActiveReports report class: state for a time grid, plus the lines and
' labels the designer places to draw an hour scale and day headers. The class is partial, so the
' grid state declared here is shared with the rest of rptAcademicBook. Every control is held
' WithEvents, so that class can handle its events with Handles clauses. The scale has a line for
' each whole hour from 0 to 24 and each half hour from 0:30 to 23:30, quarter-hour lines and hour
' labels around 22 to 24, and seven day-name labels.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Reservations

Imports DataDynamics.ActiveReports

Imports System
Imports System.Collections.Generic

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class rptAcademicBook : Inherits ActiveReport

    ''' <summary>
    ''' Together with intStartHour and intHours, these plain Date and Integer fields describe the
    ''' span the grid covers. They hold their type defaults until the report assigns them.
    ''' </summary>
    Private dteStartDate As Date
    Private intStartHour As Integer
    Private intHours As Integer

    ''' <summary>
    ''' Three Boolean switches that stay False until assigned. As fields, they keep their values for
    ''' the life of the report instance rather than being reset per section.
    ''' </summary>
    Private blnRoomCode As Boolean
    Private blnInstructorBook As Boolean
    Private blnPublished As Boolean

    Private strDisplayText As String

    ''' <summary>
    ''' A DataView is a sorted, filtered view over a DataTable. This one stays Nothing until
    ''' assigned, so reading it earlier raises a NullReferenceException.
    ''' </summary>
    Private dvwBookings As DataView

    ''' <summary>
    ''' Declared Const, so the value is fixed at compile time and inlined wherever it is used.
    ''' Unlike BookFifteenMinuteTicks, it cannot change at run time.
    ''' </summary>
    Private Const sngMin As Single = 0.067
    ''' <summary>
    ''' A plain Single field rather than a Const, so it can be recomputed whenever the display size
    ''' changes.
    ''' </summary>
    Private BookFifteenMinuteTicks As Single 'The Exact fifteen minute length in the current display by minutes

    ''' <summary>
    ''' Controls for the late-evening end of the scale: quarter-hour lines from 21:45 through 23:45,
    ''' the full-hour lines lblTick23 and lblTick24, and the hour labels for 22, 23 and 24. All the
    ''' lblTick fields are Line objects, not labels.
    ''' </summary>
    Friend WithEvents lblTick2145 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblHour22 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTick23 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick2215 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick2230 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick2245 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblHour23 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblTick24 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick2315 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick2330 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick2345 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblHour24 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' One Line per whole hour from 0 through 24, giving 25 lines so that both ends of a 24-hour
    ''' span have a boundary.
    ''' </summary>
    Friend WithEvents lblTick0Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick1Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick2Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick3Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick4Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick5Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick6Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick7Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick8Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick9Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick10Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick11Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick12Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick13Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick14Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick15Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick16Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick17Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick18Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick19Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick20Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick21Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick22Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick23Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick24Line As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' One half-hour Line per hour from 0:30 to 23:30, 24 in all. They are not declared in
    ''' chronological order, so find them by name rather than by position.
    ''' </summary>
    Friend WithEvents lblTick030Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick430Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick230Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick330Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick130Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick2330Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick2230Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick2130Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick2030Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick1930Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick1830Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick1730Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick1630Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick1530Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick1430Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick1330Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick1230Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick1130Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick1030Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick930Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick830Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick730Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick630Line As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTick530Line As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' Two further lines whose designer names give no position on the time scale.
    ''' </summary>
    Friend WithEvents Line21 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line70 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' Seven day-name labels numbered 1 to 7. They are declared out of numeric order, so refer to
    ''' them by name.
    ''' </summary>
    Friend WithEvents lblDayName1 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDayName6 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDayName5 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDayName4 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDayName3 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDayName2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDayName7 As DataDynamics.ActiveReports.Label
End Class
