' Shared globals for the whole program: the current user, program settings, cached window
' settings, report setup defaults and a slot for an exception. It also holds the fonts and colors
' used to mark inactive items, holidays, closed buildings, times past building hours, navigator
' nodes and system records.
Imports System.Data.SqlClient

Public Class Variables
    Public Shared TELLERAUser As User
    Public Shared TELLERASettings As Settings
    ''' <summary>
    ''' Its constructor reads TELLERAUser.ID, so TELLERAUser must be assigned first.
    ''' </summary>
    Public Shared TELLERAWindowSettings As WindowSettings
    Public Shared TELLERAReportSetupDefaults As ReportSetupDefaults

    ''' <summary>
    ''' Starts as Nothing; code elsewhere assigns and reads it.
    ''' </summary>
    Public Shared TELLERAException As Exception

    ''' <summary>
    ''' No initializer, so it stays Nothing until assigned, unlike the colors below, which have
    ''' defaults.
    ''' </summary>
    Public Shared InactiveFont As Font
    Public Shared InactiveColor As Color = Color.Red

    Public Shared ExceedsBuildingHoursFont As Font

    Public Shared HolidayColor As Color = Color.DarkGreen ' "DarkGreen"
    Public Shared HolidayColorLight As Color = Color.Green ' "Green"

    Public Shared BuildingClosedColor As Color = Color.DarkRed ' "DarkRed"
    Public Shared BuildingClosedColorLight As Color = Color.Pink ' "Pink"

    Public Shared ExceedsBuildingHoursColor As Color = Color.OrangeRed
    Public Shared NavigatorOptionsTreeNodeColor As Color = SystemColors.Highlight
    Public Shared NavigatorDisabledTreeNodeColor As Color = SystemColors.ControlDarkDark

    Public Shared SystemRecordColor As Color = SystemColors.Highlight
End Class
