' Sets up a utilization report and adds to the shared report setup form. The three hour-mode radio
' buttons are kept mutually exclusive by hand. On load, each day-of-week checkbox gets a localized
' day name. Validation checks the specific-hours times and the low/high utilization thresholds.
' Print, preview and analysis all go through the base form, and analysis is handed to the MDI
' parent.
#Region "  Imports  "

Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Functions

#End Region

Public Class frmReportSetupUtilization
    Inherits ReportSetupForm

#Region "  Constructors  "

    ''' <summary>
    ''' The setup object goes to the base constructor before the designer builds the controls.
    ''' </summary>
    Public Sub New(ByVal objSetup As ReportSetup)
        MyBase.New(objSetup)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

#Region "  Methods  "

    ''' <summary>
    ''' The criteria checkbox decides whether the base report also prints the selection criteria.
    ''' </summary>
    Protected Overrides Sub PrintPreview()
        ' Preview report
        MyBase.PrintPreview(chkIncludeReportCriteria.Checked)
    End Sub

    Protected Overrides Sub Print()
        MyBase.Print(chkIncludeReportCriteria.Checked)
    End Sub
#End Region

#Region "  Control Events  "

    ''' <summary>
    ''' Set while the handler changes the other radio buttons, because each change raises
    ''' CheckedChanged again; the flag stops that re-entry.
    ''' </summary>
    Private mblnLoading As Boolean

    Private Sub rbBuilding_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        rbBuilding.CheckedChanged, rbHours.CheckedChanged, rbSpecificHours.CheckedChanged

        Try
            If Not mblnLoading Then
                mblnLoading = True

                ' Forces the sender to checked before the other two buttons in the group are
                ' cleared.
                CType(sender, RadioButton).Checked = True

                If sender Is rbBuilding Then
                    rbHours.Checked = False
                    rbSpecificHours.Checked = False
                ElseIf sender Is rbHours Then
                    rbBuilding.Checked = False
                    rbSpecificHours.Checked = False
                ElseIf sender Is rbSpecificHours Then
                    rbHours.Checked = False
                    rbBuilding.Checked = False
                End If

                mblnLoading = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub frmReportSetupUtilization_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Dim intMonthStartDow As Integer
            Dim dtmMonthStart As Date
            Dim dtmSunday As Date
            Dim blnWeekStartsMonday As Boolean

            ' The label takes the configured singular building title, for example "Building
            ' Hours".
            rbBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular & " Hours"

            btnAnalyze.Visible = True

            timAvailStart.TimeFormat = Variables.TELLERAUser.FormatTime
            timAvailEnd.TimeFormat = Variables.TELLERAUser.FormatTime

            'we need Days of Week to be based on Sunday through Saturday
            'regardless of the Windows region setting
            blnWeekStartsMonday = (Weekday(#1/1/1900#, FirstDayOfWeek.System) = vbSunday)

            'get the day of week of this month's first day
            'If Mo is the 1st day of the week, add one
            dtmMonthStart = DateSerial(Year(GetTodayOffSet()), Month(GetTodayOffSet()), 1)
            intMonthStartDow = Weekday(dtmMonthStart, FirstDayOfWeek.System)
            ' blnWeekStartsMonday is true when the system week starts on Monday, because 1/1/1900 was a Monday.
            ' Adding one gives Sunday-based numbering: a month starting on Wednesday gives 3, then
            ' 4.
            If blnWeekStartsMonday Then intMonthStartDow = intMonthStartDow + 1

            ' A month starting on Sunday gives 1, and moving it to 8 puts the reference Sunday a
            ' full week earlier. So dtmSunday always falls before the month's first day.
            If intMonthStartDow = 1 Then intMonthStartDow = 8
            ' Steps back (day number − 1) days. If the month starts on Wednesday (4), that is 3
            ' days back, which lands on a Sunday.
            dtmSunday = DateAdd(DateInterval.Day, (intMonthStartDow - 1) * -1, dtmMonthStart)

            'set checkboxes for days of week based on Windows region settings
            chkSunday.Text = "Include " & Format(dtmSunday, "dddd") & "?"
            ' Each label adds 1–6 days to that Sunday and formats it as "dddd". The text follows
            ' the current culture, but the checkboxes stay in Sunday-to-Saturday order.
            chkMonday.Text = "Include " & Format(DateAdd(DateInterval.Day, 1, dtmSunday), "dddd") & "?"
            chkTuesday.Text = "Include " & Format(DateAdd(DateInterval.Day, 2, dtmSunday), "dddd") & "?"
            chkWednesday.Text = "Include " & Format(DateAdd(DateInterval.Day, 3, dtmSunday), "dddd") & "?"
            chkThursday.Text = "Include " & Format(DateAdd(DateInterval.Day, 4, dtmSunday), "dddd") & "?"
            chkFriday.Text = "Include " & Format(DateAdd(DateInterval.Day, 5, dtmSunday), "dddd") & "?"
            chkSaturday.Text = "Include " & Format(DateAdd(DateInterval.Day, 6, dtmSunday), "dddd") & "?"

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnAnalyze_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnAnalyze.Click
        'analyze data
        AnalyzeData()
    End Sub

    ' Make sure user selects Start/End time if they select Specific Hours
    Protected Overrides Function ValidateFields(ByRef objError As ErrorList) As Boolean
        Try
            MyBase.ValidateFields(objError)

            If rbSpecificHours.Checked Then
                ' A time equal to Nothing or to #1/2/1900# counts as unselected.
                If timAvailStart.TimeSelected = Nothing OrElse timAvailStart.TimeSelected = #1/2/1900# Then
                    objError.Add("Specific Start Time is required.")

                    SetSelectedField(tabOptions, timAvailStart)
                End If

                If timAvailEnd.TimeSelected = Nothing OrElse timAvailEnd.TimeSelected = #1/2/1900# Then
                    objError.Add("Specific End Time is required.")

                    SetSelectedField(tabOptions, timAvailEnd)
                End If

                ' Ordering is only compared when both times are set. Equal start and end times
                ' pass.
                If timAvailStart.TimeSelected <> Nothing AndAlso timAvailStart.TimeSelected <> #1/2/1900# Then
                    If timAvailEnd.TimeSelected <> Nothing AndAlso timAvailEnd.TimeSelected <> #1/2/1900# Then
                        If timAvailStart.TimeSelected > timAvailEnd.TimeSelected Then
                            objError.Add("End Time must be greater than Start Time.")

                            SetSelectedField(tabOptions, timAvailEnd)
                        End If
                    End If
                End If
            End If

            ' Equal low and high values are accepted; only low above high is an error.
            If numLowUtilization.Value > numHighUtilization.Value Then
                objError.Add("High Utilization value must be greater than Low Utilization value.")

                SetSelectedField(tabOptions, numHighUtilization)
            End If

            ' Returns True only when no errors were collected. Otherwise the list is shown and the
            ' function falls through to return False, and so does any exception caught below.
            If objError.ErrorsExist Then
                objError.Show()
            Else
                Return True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' Runs on every path, after any SetSelectedField calls above.
            SelectField()
        End Try
    End Function

    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()

        ' Guards the case where btnAnalyze does not exist yet when alignment runs.
        If Not btnAnalyze Is Nothing Then
            btnAnalyze.Top = btnClose.Top
        End If
    End Sub

    ' Get Analysis Data
    Private Sub AnalyzeData()
        Try
            ' Stops if the base form cannot build the report data.
            If Not SetReport() Then Exit Sub

            ' The analysis itself is done by the MDI parent form, using the report data and setup
            ' prepared by SetReport.
            CType(Me.MdiParent, BaseForm).AnalyzeData(ReportData, ReportSetup)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
