' Edits one TimeBlockTemplateDay in a modal dialog: the object given to the constructor is copied
' into the day checkboxes, time pickers and prime-time box on Load. On OK the control values are
' written back onto that same object, and its Validate result decides whether the dialog closes.
Option Strict On
Public Class frmTimeBlockTemplateDay
	Private objCurrentDay As TimeBlockTemplateDay

#Region "Constructors"

	Public Sub New(ByVal objDay As TimeBlockTemplateDay)

		' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        objCurrentDay = objDay
        
    End Sub

#End Region

#Region "Button Clicks"

	Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

		' Closing a dialog shown with ShowDialog without setting DialogResult reports Cancel to
		' the caller.
		Me.Close()

	End Sub

	Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

		' ValidateValues writes the controls onto objCurrentDay before validating, so the caller's
		' object already holds the edits even when this returns False.
		If ValidateValues() Then
			Me.DialogResult = System.Windows.Forms.DialogResult.OK

			Me.Close()
		Else
			' On failure the form stays open, and objCurrentDay.ControlTag is used to pick which
			' control gets selected.
			Common.BaseObjects.Functions.SelectField(Me, objCurrentDay.ControlTag)
		End If

	End Sub

	Private Sub frmTimeBlockTemplateDay_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

		FillForm()

	End Sub

#End Region

#Region "Form Procedures"

	Private Sub FillForm()

		Try
			Me.timStartTime.TimeFormat = Common.Globals.Variables.TELLERAUser.FormatTime
			Me.timEndTime.TimeFormat = Common.Globals.Variables.TELLERAUser.FormatTime

			' Changes only the z-order of chkSunday, and only when the campus week starts on
			' Monday.
			If Common.Globals.Variables.TELLERASettings.CampusFirstDayOfWeek = Common.Constants.CampusFirstDayOfWeek.Monday Then
				Me.chkSunday.BringToFront()
			End If

			' Checkbox captions come from campus settings rather than being fixed day names.
			Me.chkSunday.Text = Common.Globals.Variables.TELLERASettings.CampusSundayLabel
			Me.chkMonday.Text = Common.Globals.Variables.TELLERASettings.CampusMondayLabel
			Me.chkTuesday.Text = Common.Globals.Variables.TELLERASettings.CampusTuesdayLabel
			Me.chkWednesday.Text = Common.Globals.Variables.TELLERASettings.CampusWednesdayLabel
			Me.chkThursday.Text = Common.Globals.Variables.TELLERASettings.CampusThursdayLabel
			Me.chkFriday.Text = Common.Globals.Variables.TELLERASettings.CampusFridayLabel
			Me.chkSaturday.Text = Common.Globals.Variables.TELLERASettings.CampusSaturdayLabel

			Me.chkSunday.Checked = objCurrentDay.Sunday
			Me.chkMonday.Checked = objCurrentDay.Monday
			Me.chkTuesday.Checked = objCurrentDay.Tuesday
			Me.chkWednesday.Checked = objCurrentDay.Wednesday
			Me.chkThursday.Checked = objCurrentDay.Thursday
			Me.chkFriday.Checked = objCurrentDay.Friday
			Me.chkSaturday.Checked = objCurrentDay.Saturday

			Me.timStartTime.TimeSelected = objCurrentDay.StartTime
			Me.timEndTime.TimeSelected = objCurrentDay.EndTime

            Me.chkPrimeTime.Checked = objCurrentDay.PrimeTime

        Catch ex As Exception
			Common.Globals.Functions.ErrorHandler(ex)
		End Try

	End Sub

	''' <summary>
	''' If any assignment or Validate throws, the error is handled and the Boolean function falls
	''' through returning False, so btnOK keeps the dialog open.
	''' </summary>
	Private Function ValidateValues() As Boolean

		Try
			objCurrentDay.Sunday = Me.chkSunday.Checked
			objCurrentDay.Monday = Me.chkMonday.Checked
			objCurrentDay.Tuesday = Me.chkTuesday.Checked
			objCurrentDay.Wednesday = Me.chkWednesday.Checked
			objCurrentDay.Thursday = Me.chkThursday.Checked
			objCurrentDay.Friday = Me.chkFriday.Checked
			objCurrentDay.Saturday = Me.chkSaturday.Checked
			objCurrentDay.StartTime = Me.timStartTime.TimeSelected
            objCurrentDay.EndTime = Me.timEndTime.TimeSelected

            objCurrentDay.PrimeTime = Me.chkPrimeTime.Checked

            Return objCurrentDay.Validate

        Catch ex As Exception
			Common.Globals.Functions.ErrorHandler(ex)
		End Try

	End Function

#End Region

End Class
