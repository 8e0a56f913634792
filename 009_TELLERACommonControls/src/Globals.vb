' Keeps shared state and settings for the book calendar controls: a selected-date object, a
' calendar date, label colours with a second "swap" pair, a body offset, and the book's column and
' interval widths. Every member is Shared, so one copy serves the whole process. The width fields
' have no initializer and read zero until assigned.
Imports TELLERA.Common.Globals

Public Class Globals
#Region " Class Variables "
	Public Shared objDateSelected As DateSelected
	Public Shared dteDateCalendar As Date
	Public Shared BookLabelBackgroundColor As Color = SystemColors.Highlight
	Public Shared BookLabelTextColor As Color = SystemColors.HighlightText
    Public Shared BookLabelBackgroundColorSwap As Color = SystemColors.ControlDark
    Public Shared BookLabelTextColorSwap As Color = SystemColors.Window
    Public Shared BookBodyOffset As Integer = 2
#End Region

#Region " Book Calendar "
    Public Shared BookColumnDivision As Integer
    Public Shared BookIntervalBaseWidth As Integer
    Public Shared BookColumnWidth As Integer
    Public Shared BookIntervalWidth As Integer
    Public Shared BookDayWidth As Integer

    Public Enum BookColumnBaseWidth As Integer
        Daily = 40
        Weekly = 3
        Monthly = 4
    End Enum
    ''' <summary>
    ''' Day, Week and Month are aliases with the same values as Daily, Weekly and Monthly (0, 1, 2),
    ''' so they compare equal. Enum.ToString may return either name for a shared value.
    ''' </summary>
    Public Enum BookDisplayInterval As Integer
        Daily
        Weekly
        Monthly
        ' Names the book uses for these values.
        [Day] = Daily
        [Week] = Weekly
        [Month] = Monthly
    End Enum
    Public Enum BookHourDisplayInterval As Integer
        Weekly = 6
        Monthly = 12
    End Enum
    Public Enum BookHourDrawInterval As Integer
        Weekly = 1
        Monthly = 6
    End Enum
#End Region
End Class
