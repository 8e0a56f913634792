' Declares the controls and private class-level state of a partial ActiveReports report: line and
' text box fields declared WithEvents, plus two data views, a start date, three flags, a time-zone
' number and a display-type setting.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class rptBookWeekly
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Friend lets other code in the same assembly reach these controls, and WithEvents lets
    ''' methods with Handles clauses bind to their events.
    ''' </summary>
    Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDate2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line7 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDate3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDate4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line9 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDate5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line10 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDate6 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line12 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDate7 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line13 As DataDynamics.ActiveReports.Line

#Region " Class Level Variables "

    Private dvwRooms As DataView
    Private dvwBookings As DataView
    ''' <summary>
    ''' Until assigned, this Date holds Date.MinValue, the Booleans below are False and the Integer
    ''' is 0.
    ''' </summary>
    Private dteStartDate As Date
    Private blnRoomCode As Boolean
    Private blnBuildingCode As Boolean
    Private blnMultipleTimeZones As Boolean
    Private intTimeZone As Integer
    ''' <summary>
    ''' Typed as the BookDisplayText enumeration, so assignments take that type's members or an
    ''' explicit conversion.
    ''' </summary>
    Private intDisplayType As TELLERA.Common.Constants.BookDisplayText

#End Region

End Class
