' Setup form for a transition report: it reads and writes a highlight-days count through a text
' box, and on load it fills seven column headings with one-letter day names.
Imports System.Windows.Forms
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Data

Public Class frmReportSetupTransistionReport
    Inherits TELLERA.Common.BaseObjects.ReportSetupForm

    Public Sub New(ByVal objSetup As TELLERA.Common.BaseObjects.ReportSetup)
        MyBase.New(objSetup)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Public Properties "

    Public Property HighlightDays() As Integer
        Get
            ' A -9999 result from CheckValueNumeric makes the getter return 0. Any other input is
            ' converted with CInt, which rounds a fractional entry.
            Dim dblDays As Double = CheckValueNumeric(txtDays)
            If dblDays = -9999 Then
                Return 0
            Else
                Return CInt(txtDays.Text)
            End If
        End Get

        Set(ByVal Value As Integer)
            txtDays.Text = CStr(Value)
        End Set
    End Property

#End Region

    Private Sub frmReportSetupTransistionReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim NewDate As DateTime = DateSerial(TELLERA.Common.Functions.GetTodayOffSet().Year, TELLERA.Common.Functions.GetTodayOffSet().Month, 1)

            Dim iDays As Integer
            Dim ThisDayName As Date

            iDays = Weekday(NewDate, FirstDayOfWeek.System)
            ' 1 January 1900 was a Monday, so this adds one day when the system week starts on
            ' Monday.
            If Weekday(#1/1/1900#, FirstDayOfWeek.System) = 1 Then iDays = iDays + 1
            If iDays = 1 Then
                iDays = 8
            End If

            ' Example with a Sunday-first system: a Wednesday 1st gives 4, stepping back 3 days to
            ' Sunday. A Sunday 1st gives 1, which becomes 8, stepping back a full week.
            ThisDayName = DateAdd(DateInterval.Day, (iDays - 1) * -1, NewDate)

            ' Only the first letter of the culture's abbreviated day name is kept.
            lblDayName1.Text = Microsoft.VisualBasic.Left(Format(ThisDayName, "ddd"), 1)
            lblDayName2.Text = Microsoft.VisualBasic.Left(Format(DateAdd(DateInterval.Day, 1, ThisDayName), "ddd"), 1)
            lblDayName3.Text = Microsoft.VisualBasic.Left(Format(DateAdd(DateInterval.Day, 2, ThisDayName), "ddd"), 1)
            lblDayName4.Text = Microsoft.VisualBasic.Left(Format(DateAdd(DateInterval.Day, 3, ThisDayName), "ddd"), 1)
            lblDayName5.Text = Microsoft.VisualBasic.Left(Format(DateAdd(DateInterval.Day, 4, ThisDayName), "ddd"), 1)
            lblDayName6.Text = Microsoft.VisualBasic.Left(Format(DateAdd(DateInterval.Day, 5, ThisDayName), "ddd"), 1)
            lblDayName7.Text = Microsoft.VisualBasic.Left(Format(DateAdd(DateInterval.Day, 6, ThisDayName), "ddd"), 1)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
End Class
