' Shared constants: interval choices in minutes, with Undefined at -1 and HoursOnly at 0, plus a
' fixed date.
Option Explicit On
Option Strict On

Public Class Globals
    Public Enum IntervalMinutes
        Undefined = -1
        HoursOnly = 0
        FiveMinutes = 5
        TenMinutes = 10
        FifteenMinutes = 15
        ThirtyMinutes = 30
    End Enum
    Public Const TELLERADateNothing As Date = #1/2/1900#
End Class
