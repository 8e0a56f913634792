' This dialog edits one final exam schedule template day that the caller passes to the
' constructor. On load, FillForm copies the day's weekday flags, class times, exam weekday, week
' choice and exam times into the controls. It also applies the user's time format and the campus
' weekday labels. When OK is clicked, ValidateValues writes the control values back onto the same
' object and asks the object's own Validate whether the dialog may close with DialogResult.OK.
' Cancel closes without writing anything.
Imports TELLERA.Common.Globals.Variables
Public Class frmFinalExamScheduleTemplateDay

    ''' <summary>
    ''' Set only by the constructor. FillForm reads from it and ValidateValues writes into it.
    ''' </summary>
    Private objCurrentDay As FinalExamScheduleTemplateDay

    Private Sub frmFinalExamScheduleTemplateDay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' ValidateValues updates the object before validating. A failed attempt therefore still
        ' leaves the new control values on the object.
        If ValidateValues() Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Close()
        Else
            ' The dialog stays open, and the object's ControlTag tells SelectField which field to
            ' focus.
            TELLERA.Common.BaseObjects.Functions.SelectField(Me, objCurrentDay.ControlTag)
        End If
    End Sub

    ''' <summary>
    ''' The day is stored before Load fires, so FillForm can rely on objCurrentDay being set.
    ''' </summary>
    Public Sub New(ByVal objDay As FinalExamScheduleTemplateDay)
        InitializeComponent()
        objCurrentDay = objDay
    End Sub

    Private Sub FillForm()
        Try
            timStartTime.TimeFormat = TELLERAUser.FormatTime
            timEndTime.TimeFormat = TELLERAUser.FormatTime
            timFinalExamStartTime.TimeFormat = TELLERAUser.FormatTime
            timFinalExamEndTime.TimeFormat = TELLERAUser.FormatTime

            ' Only a Monday-first campus changes the z-order of the Sunday checkbox and radio
            ' button. Any other setting keeps the designer's order.
            If TELLERASettings.CampusFirstDayOfWeek = TELLERA.Common.Constants.CampusFirstDayOfWeek.FirstDayOfWeek_Monday Then
                chkSunday.BringToFront()
                rdoSunday.BringToFront()
            End If

            chkSunday.Text = TELLERASettings.CampusSundayLabel
            chkMonday.Text = TELLERASettings.CampusMondayLabel
            chkTuesday.Text = TELLERASettings.CampusTuesdayLabel
            chkWednesday.Text = TELLERASettings.CampusWednesdayLabel
            chkThursday.Text = TELLERASettings.CampusThursdayLabel
            chkFriday.Text = TELLERASettings.CampusFridayLabel
            chkSaturday.Text = TELLERASettings.CampusSaturdayLabel

            rdoSunday.Text = TELLERASettings.CampusSundayLabel
            rdoMonday.Text = TELLERASettings.CampusMondayLabel
            rdoTuesday.Text = TELLERASettings.CampusTuesdayLabel
            rdoWednesday.Text = TELLERASettings.CampusWednesdayLabel
            rdoThursday.Text = TELLERASettings.CampusThursdayLabel
            rdoFriday.Text = TELLERASettings.CampusFridayLabel
            rdoSaturday.Text = TELLERASettings.CampusSaturdayLabel

            ' In multi-edit mode the weekday flags and class times are not loaded. Their panel is
            ' hidden, and the exam settings panel moves up to its top so no gap is left.
            If objCurrentDay.MultiEdit = False Then
                chkSunday.Checked = objCurrentDay.Sunday
                chkMonday.Checked = objCurrentDay.Monday
                chkTuesday.Checked = objCurrentDay.Tuesday
                chkWednesday.Checked = objCurrentDay.Wednesday
                chkThursday.Checked = objCurrentDay.Thursday
                chkFriday.Checked = objCurrentDay.Friday
                chkSaturday.Checked = objCurrentDay.Saturday
                timStartTime.TimeSelected = objCurrentDay.StartTime
                timEndTime.TimeSelected = objCurrentDay.EndTime
            Else
                pnlSingleDay.Visible = False
                pnlFinalExamSettings.Top = pnlSingleDay.Top
            End If

            ' If FinalExamDayOfWeek matches none of the seven cases, no day radio button is
            ' checked here.
            Select Case objCurrentDay.FinalExamDayOfWeek
                Case TELLERA.Common.Constants.CampusDayOfWeek.DayOfWeek_Sunday
                    rdoSunday.Checked = True
                Case TELLERA.Common.Constants.CampusDayOfWeek.DayOfWeek_Monday
                    rdoMonday.Checked = True
                Case TELLERA.Common.Constants.CampusDayOfWeek.DayOfWeek_Tuesday
                    rdoTuesday.Checked = True
                Case TELLERA.Common.Constants.CampusDayOfWeek.DayOfWeek_Wednesday
                    rdoWednesday.Checked = True
                Case TELLERA.Common.Constants.CampusDayOfWeek.DayOfWeek_Thursday
                    rdoThursday.Checked = True
                Case TELLERA.Common.Constants.CampusDayOfWeek.DayOfWeek_Friday
                    rdoFriday.Checked = True
                Case TELLERA.Common.Constants.CampusDayOfWeek.DayOfWeek_Saturday
                    rdoSaturday.Checked = True
            End Select

            ' SecondWeek True selects rdoSecond and False selects rdoFirst, so one of the two week
            ' buttons is always set.
            If objCurrentDay.SecondWeek Then
                rdoSecond.Checked = True
            Else
                rdoFirst.Checked = True
            End If
            timFinalExamStartTime.TimeSelected = objCurrentDay.FinalExamStartTime
            timFinalExamEndTime.TimeSelected = objCurrentDay.FinalExamEndTime
        Catch ex As Exception
            ' Any failure is reported through ErrorHandler, and the form stays open with whatever
            ' was filled before the error.
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Function ValidateValues() As Boolean
        Try
            ' In multi-edit mode the controls were never filled, so the object's weekday flags and
            ' class times are left unchanged.
            If objCurrentDay.MultiEdit = False Then
                objCurrentDay.Sunday = chkSunday.Checked
                objCurrentDay.Monday = chkMonday.Checked
                objCurrentDay.Tuesday = chkTuesday.Checked
                objCurrentDay.Wednesday = chkWednesday.Checked
                objCurrentDay.Thursday = chkThursday.Checked
                objCurrentDay.Friday = chkFriday.Checked
                objCurrentDay.Saturday = chkSaturday.Checked
                objCurrentDay.StartTime = timStartTime.TimeSelected
                objCurrentDay.EndTime = timEndTime.TimeSelected
            End If

            ' If no day radio button is checked, FinalExamDayOfWeek keeps its previous value.
            If rdoSunday.Checked Then
                objCurrentDay.FinalExamDayOfWeek = TELLERA.Common.Constants.CampusDayOfWeek.DayOfWeek_Sunday
            ElseIf rdoMonday.Checked Then
                objCurrentDay.FinalExamDayOfWeek = TELLERA.Common.Constants.CampusDayOfWeek.DayOfWeek_Monday
            ElseIf rdoTuesday.Checked Then
                objCurrentDay.FinalExamDayOfWeek = TELLERA.Common.Constants.CampusDayOfWeek.DayOfWeek_Tuesday
            ElseIf rdoWednesday.Checked Then
                objCurrentDay.FinalExamDayOfWeek = TELLERA.Common.Constants.CampusDayOfWeek.DayOfWeek_Wednesday
            ElseIf rdoThursday.Checked Then
                objCurrentDay.FinalExamDayOfWeek = TELLERA.Common.Constants.CampusDayOfWeek.DayOfWeek_Thursday
            ElseIf rdoFriday.Checked Then
                objCurrentDay.FinalExamDayOfWeek = TELLERA.Common.Constants.CampusDayOfWeek.DayOfWeek_Friday
            ElseIf rdoSaturday.Checked Then
                objCurrentDay.FinalExamDayOfWeek = TELLERA.Common.Constants.CampusDayOfWeek.DayOfWeek_Saturday
            End If

            objCurrentDay.SecondWeek = rdoSecond.Checked
            objCurrentDay.FinalExamStartTime = timFinalExamStartTime.TimeSelected
            objCurrentDay.FinalExamEndTime = timFinalExamEndTime.TimeSelected
            ' The object's own rules decide the result. For example, False makes btnOK keep the
            ' dialog open.
            Return objCurrentDay.Validate()

        Catch ex As Exception
            ' After an exception the function reaches End Function without a Return, so Visual
            ' Basic returns False and the dialog stays open.
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Function
End Class
