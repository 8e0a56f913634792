Option Explicit On
Option Strict On
Imports TELLERA.Common.Security
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Data
Imports TELLERA.QueryRequestDtos
Imports System.ComponentModel


Partial Public Class frmReservationWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Required by the Windows Form Designer

#Region "Members"

    'Little black book, to store all of the data captured from multiple wizard steps.
    Private recurrencyType As Integer = -1

    Private pamInterval As Integer = 0


    'Dates variables

    'Holds day of specified month by the user, e.g. 22th
    Private pamMonthDayNumber As Integer = 0
    Private pamByDay As String = ""

    'Holds week days selected for weekly recurrence
    Private selectedWeekDaysForWeekly As New List(Of String)

    'Holds start date of the recurrence range
    'Holds end date of the recurrence range

    'Holds the index day of week
    Private pamDayOfWeekIndex As Integer = -1

    'Holds the month day of week
    Private pamMonthlyDayOfWeek As Integer = -1

    'Holds the month day of month
    Private pamAbsoluteDayOfMonth As Integer = -1

#End Region

    ''' <summary>
    ''' InitializeComponent creates every control field below, so all of them are Nothing until it
    ''' returns. Any code added to this constructor that touches a control must come after this
    ''' call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form Overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is False on the finalizer path, where other managed objects must not
        ' be touched, so the component list is disposed only on an explicit Dispose. components
        ' stays Nothing when the designer adds no non-visual components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base class must still run on both paths, and even when components is Nothing, so
        ' that the form releases its own window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
