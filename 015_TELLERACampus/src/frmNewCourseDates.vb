' Shows a dialog that edits one CourseDates object: the constructor stores it, Load fills the
' controls from it under the user's formats, labels and per-field security, and OK copies every
' control back into it before asking it to validate. If validation fails the form stays open with
' the named field selected; if it passes the form closes with DialogResult OK. The time block
' button overwrites only the controls, so nothing reaches the object until OK. Values written
' during a failed OK remain in the object even if the user then cancels.
Imports TELLERA.Common.Globals.Variables

Public Class frmNewCourseDates
    Inherits Common.BaseObjects.GenericForm

#Region "Objects"

    ''' <summary>
    ''' The object this form reads in FillForm and writes in ValidateAndClose.
    ''' </summary>
    Private _CourseDates As CourseDates

#End Region

#Region "Properties"

    Public Property CourseDates As CourseDates
        Get
            Return _CourseDates
        End Get
        Set(ByVal value As CourseDates)
            _CourseDates = value
        End Set
    End Property

#End Region

#Region "Event Handlers"

    Private Sub frmNewCourseDates_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        FillForm()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ValidateAndClose()
    End Sub
    Private Sub btnTimeBlocks_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTimeBlocks.Click
        SelectTimeBlock()
    End Sub

#End Region

#Region "Constructors"

    ''' <summary>
    ''' The object is stored before Load fires, so FillForm can read it.
    ''' </summary>
    Public Sub New(ByRef objCourseDates As CourseDates)
        InitializeComponent()
        Me.CourseDates = objCourseDates
    End Sub

#End Region

#Region "Subroutines"

    Private Sub FillForm()
        Try
            ' The list is bound before the SelectedValue assignment below, so that assignment has
            ' items to match against.
            cboCourseType.DataSource = Common.List.CampusCourseTypes(True, False)
            chkRoomNotRequired.Text = TELLERASettings.RoomTitleSingular & " Not Required:"

            calStartDate.DateFormat = TELLERAUser.FormatDateShort
            calEndDate.DateFormat = TELLERAUser.FormatDateShort
            timStartTime.TimeFormat = TELLERAUser.FormatTime
            timEndTime.TimeFormat = TELLERAUser.FormatTime

            ' When the week starts on Monday, the Sunday checkbox is moved to the top of the
            ' z-order so it shows over any control it overlaps.
            If TELLERASettings.CampusFirstDayOfWeek = Common.Constants.CampusFirstDayOfWeek.Monday Then chkSunday.BringToFront()

            chkSunday.Text = TELLERASettings.CampusSundayLabel
            chkMonday.Text = TELLERASettings.CampusMondayLabel
            chkTuesday.Text = TELLERASettings.CampusTuesdayLabel
            chkWednesday.Text = TELLERASettings.CampusWednesdayLabel
            chkThursday.Text = TELLERASettings.CampusThursdayLabel
            chkFriday.Text = TELLERASettings.CampusFridayLabel
            chkSaturday.Text = TELLERASettings.CampusSaturdayLabel

            'Set Security
            calStartDate.Enabled = TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[CampusEditCourseDates])
            calEndDate.Enabled = TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[CampusEditCourseDates])
            ' Dates, times, days and course type each check their own security process, so a user
            ' may be able to edit some groups and not others.
            timStartTime.Enabled = TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[CampusEditCourseTimes])
            timEndTime.Enabled = TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[CampusEditCourseTimes])
            chkSunday.Enabled = TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[CampusEditCourseDaysOfTheWeek])
            chkMonday.Enabled = TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[CampusEditCourseDaysOfTheWeek])
            chkTuesday.Enabled = TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[CampusEditCourseDaysOfTheWeek])
            chkWednesday.Enabled = TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[CampusEditCourseDaysOfTheWeek])
            chkThursday.Enabled = TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[CampusEditCourseDaysOfTheWeek])
            chkFriday.Enabled = TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[CampusEditCourseDaysOfTheWeek])
            chkSaturday.Enabled = TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[CampusEditCourseDaysOfTheWeek])
            cboCourseType.Enabled = TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[CampusEditCourseCourseType])

            ' Values are loaded whether or not a control is enabled, so disabled controls still
            ' show the stored data.
            cboCourseType.SelectedValue = CourseDates.CourseTypeID
            calStartDate.DateSelected = CourseDates.StartDate
            calEndDate.DateSelected = CourseDates.EndDate
            timStartTime.TimeSelected = CourseDates.StartTime
            timEndTime.TimeSelected = CourseDates.EndTime
            chkSunday.Checked = CourseDates.Sunday
            chkMonday.Checked = CourseDates.Monday
            chkTuesday.Checked = CourseDates.Tuesday
            chkWednesday.Checked = CourseDates.Wednesday
            chkThursday.Checked = CourseDates.Thursday
            chkFriday.Checked = CourseDates.Friday
            chkSaturday.Checked = CourseDates.Saturday
            chkRoomNotRequired.Checked = CourseDates.RoomNotRequired
        Catch ex As Exception
            ' Any failure goes to the shared handler and leaves the form open.
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ValidateAndClose()
        Try
            ' Every control is copied back, disabled ones included; those still hold what FillForm
            ' loaded or what a time block supplied.
            CourseDates.StartDate = calStartDate.DateSelected
            CourseDates.EndDate = calEndDate.DateSelected
            ' This flag is set before the times are copied. If either picker returns Nothing, it
            ' is True; for example, a start time with an empty end time gives True. Both times are
            ' still copied.
            CourseDates.StartEndTimeAreNull = (timStartTime.TimeSelected = Nothing OrElse timEndTime.TimeSelected = Nothing)
            CourseDates.StartTime = timStartTime.TimeSelected
            CourseDates.EndTime = timEndTime.TimeSelected
            ' A value that CInt cannot convert throws and ends up in the Catch, so the form stays
            ' open.
            CourseDates.CourseTypeID = CInt(cboCourseType.CheckValueSelected)
            CourseDates.Sunday = chkSunday.Checked
            CourseDates.Monday = chkMonday.Checked
            CourseDates.Tuesday = chkTuesday.Checked
            CourseDates.Wednesday = chkWednesday.Checked
            CourseDates.Thursday = chkThursday.Checked
            CourseDates.Friday = chkFriday.Checked
            CourseDates.Saturday = chkSaturday.Checked
            CourseDates.RoomNotRequired = chkRoomNotRequired.Checked

            ' Validated supplies SelectedFieldName, which is used to select the offending control
            ' while the form stays open.
            If CourseDates.Validated() = False Then
                Common.BaseObjects.Functions.SelectField(Me, CourseDates.SelectedFieldName)
            Else
                ' Only this path returns OK. Closing by Cancel leaves the default result, so the
                ' caller can tell the two apart.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SelectTimeBlock()
        Try
            ' The selector only offers blocks for this course's term.
            Dim frmSelect As New frmTimeBlockSelector(CourseDates.DomainTermID)

            ' Controls change only when the selector returns OK. Cancelling it leaves the current
            ' times and days.
            If frmSelect.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' These controls are set even if security disabled them, and the next OK writes
                ' the new values into the object.
                timStartTime.TimeSelected = frmSelect.TimeBlockDay.StartTime
                timEndTime.TimeSelected = frmSelect.TimeBlockDay.EndTime

                chkSunday.Checked = frmSelect.TimeBlockDay.Sunday
                chkMonday.Checked = frmSelect.TimeBlockDay.Monday
                chkTuesday.Checked = frmSelect.TimeBlockDay.Tuesday
                chkWednesday.Checked = frmSelect.TimeBlockDay.Wednesday
                chkThursday.Checked = frmSelect.TimeBlockDay.Thursday
                chkFriday.Checked = frmSelect.TimeBlockDay.Friday
                chkSaturday.Checked = frmSelect.TimeBlockDay.Saturday
            End If

            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' after its values have been read.
            frmSelect.Dispose()
            frmSelect = Nothing
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
