' A dialog that gathers a date range, a set of weekdays, and either open and close times or a
' closed-all-day flag for a building, then expands the range into the matching dates. On load,
' FillForm labels the seven day checkboxes with weekday names and clears any locked preselected
' dates. OK runs SelectDates, which calls ValidateFields, walks each day of the range through
' Evaluate and stores the matches. After DialogResult OK the caller reads DatesSelected and the
' time properties. ctlSelected passes the control that failed validation to the catch block so
' that it can take focus.
Imports TELLERA.Common.Globals
Public Class frmBuildingHours
  Inherits TELLERA.Common.BaseObjects.GenericForm
  ''' <summary>
  ''' Set only by ValidateFields just before it throws, so the error handler in SelectDates knows
  ''' which control to focus.
  ''' </summary>
  Private ctlSelected As System.Windows.Forms.Control
  ''' <summary>
  ''' Created in FillForm, so DatesSelected returns Nothing until the form has loaded, and only
  ''' SelectDates fills it.
  ''' </summary>
  Private adteDates As ArrayList
  ''' <summary>
  ''' Holds the checkbox text that matched the date most recently accepted by Evaluate.
  ''' </summary>
  Private strEvaluateDayName As String

#Region "Properites"
  Public ReadOnly Property DatesSelected() As ArrayList
    Get
      Return adteDates
    End Get
  End Property
  Public ReadOnly Property TimeOpen() As Date
    Get
      Return timOpen.TimeSelected
    End Get
  End Property
  Public ReadOnly Property TimeClosed() As Date
    Get
      Return timClose.TimeSelected
    End Get
  End Property
  Public ReadOnly Property ClosedAllDay() As Boolean
    Get
      Return chkClosedAllDay.Checked
    End Get
  End Property
  ''' <summary>
  ''' Passes the same building to both calendars, so each of them works with that building's dates.
  ''' </summary>
  Public WriteOnly Property BuildingID() As Integer
    Set(ByVal Value As Integer)
      calDateStart.BuildingID = Value
      calDateEnd.BuildingID = Value
    End Set
  End Property

#End Region

#Region "Form Events"

  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    Me.Close()
  End Sub

  Private Sub frmBuildingHours_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    FillForm()
  End Sub

  Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
    SelectDates()
  End Sub

  Private Sub calDateStart_DateValidated() Handles calDateStart.DateValidated
    Try
      ' A locked date is reset to MinValue, so a later OK press fails in ValidateFields with
      ' "Start Date is required" unless another date is chosen.
      If DateIsLocked(calDateStart.DateSelected) Then
        calDateStart.DateSelected = Date.MinValue
        calDateStart.Focus()
        Throw New Exception(DateLockedMessage, TELLERAException)
      End If
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  Private Sub calDateEnd_DateValidated() Handles calDateEnd.DateValidated
    Try
      If DateIsLocked(calDateEnd.DateSelected) Then
        calDateEnd.DateSelected = Date.MinValue
        calDateEnd.Focus()
        Throw New Exception(DateLockedMessage, TELLERAException)
      End If
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  Private Sub chkClosedAllDay_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkClosedAllDay.CheckedChanged
    Try
      If chkClosedAllDay.Checked Then
        ' Clearing the times matters less than disabling them, because ValidateFields skips the
        ' time checks while this box is checked.
        timOpen.TimeSelected = Date.MinValue
        timClose.TimeSelected = Date.MinValue
        timOpen.Enabled = False
        timClose.Enabled = False
      Else
        timOpen.Enabled = True
        timClose.Enabled = True
      End If
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Matching works because FillForm set each checkbox text with the same "dddd" format and
  ''' culture. The first checked box whose name matches wins. If none match, control runs off the
  ''' end and the function returns the Boolean default, False.
  ''' </summary>
  Private Function Evaluate(ByVal dteDate As Date) As Boolean
    If chkDayName1.Checked AndAlso Format(dteDate, "dddd") = chkDayName1.Text Then
      strEvaluateDayName = chkDayName1.Text
      Return True
    ElseIf chkDayName2.Checked AndAlso Format(dteDate, "dddd") = chkDayName2.Text Then
      strEvaluateDayName = chkDayName2.Text
      Return True
    ElseIf chkDayName3.Checked AndAlso Format(dteDate, "dddd") = chkDayName3.Text Then
      strEvaluateDayName = chkDayName3.Text
      Return True
    ElseIf chkDayName4.Checked AndAlso Format(dteDate, "dddd") = chkDayName4.Text Then
      strEvaluateDayName = chkDayName4.Text
      Return True
    ElseIf chkDayName5.Checked AndAlso Format(dteDate, "dddd") = chkDayName5.Text Then
      strEvaluateDayName = chkDayName5.Text
      Return True
    ElseIf chkDayName6.Checked AndAlso Format(dteDate, "dddd") = chkDayName6.Text Then
      strEvaluateDayName = chkDayName6.Text
      Return True
    ElseIf chkDayName7.Checked AndAlso Format(dteDate, "dddd") = chkDayName7.Text Then
      strEvaluateDayName = chkDayName7.Text
      Return True
    End If
  End Function

  Private Sub FillForm()
    Dim dtePreviousSunday As Date
    Dim dteStartOfMonth As Date
    Dim intDayOfWeek As Integer

    Try
      adteDates = New ArrayList

      dteStartOfMonth = DateSerial(Year(TELLERA.Common.Functions.GetTodayOffSet), Month(TELLERA.Common.Functions.GetTodayOffSet), 1)
      ' Weekday with FirstDayOfWeek.System gives 1 for the system's first day of the week.
      intDayOfWeek = Weekday(dteStartOfMonth, FirstDayOfWeek.System)
      ' Without this, a month that starts on the first weekday would subtract 0 days. With it, the
      ' code steps back a full week instead; only the names matter here, so either week gives the
      ' same labels.
      If intDayOfWeek = 1 Then
        intDayOfWeek = 8
      End If
      ' Example with Sunday first: the month starts on a Wednesday, Weekday returns 4, and 3 days
      ' are subtracted to reach the Sunday before.
      dtePreviousSunday = DateAdd(DateInterval.Day, (intDayOfWeek - 1) * -1, dteStartOfMonth)

      chkDayName1.Text = Format(dtePreviousSunday, "dddd")
      chkDayName2.Text = Format(DateAdd(DateInterval.Day, 1, dtePreviousSunday), "dddd")
      chkDayName3.Text = Format(DateAdd(DateInterval.Day, 2, dtePreviousSunday), "dddd")
      chkDayName4.Text = Format(DateAdd(DateInterval.Day, 3, dtePreviousSunday), "dddd")
      chkDayName5.Text = Format(DateAdd(DateInterval.Day, 4, dtePreviousSunday), "dddd")
      chkDayName6.Text = Format(DateAdd(DateInterval.Day, 5, dtePreviousSunday), "dddd")
      chkDayName7.Text = Format(DateAdd(DateInterval.Day, 6, dtePreviousSunday), "dddd")

      ' Clears a locked date that the calendars may already hold, so a locked day can't be
      ' submitted without the user choosing it again.
      If DateIsLocked(calDateStart.DateSelected) Then
        calDateStart.DateSelected = Nothing
      End If
      If DateIsLocked(calDateEnd.DateSelected) Then
        calDateEnd.DateSelected = Nothing
      End If

      Me.Text = Variables.TELLERASettings.BuildingTitleSingular & " Hours"
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  Private Sub SelectDates()
    Dim dteStartDate As Date

    Try
      Cursor = Cursors.WaitCursor

      ' Throws on the first invalid field, so nothing is added to adteDates unless all checks
      ' pass.
      ValidateFields()

      dteStartDate = calDateStart.DateSelected

      ' The range includes both ends, so 1 to 8 of a month with only that first day's weekday
      ' checked gives two dates.
      While dteStartDate <= calDateEnd.DateSelected
        If Evaluate(dteStartDate) Then
          adteDates.Add(dteStartDate)
        End If
        dteStartDate = DateAdd(DateInterval.Day, 1, dteStartDate)
      End While

      ' For example, a three-day range that contains none of the checked weekdays lands here and
      ' keeps the dialog open.
      If adteDates.Count = 0 Then
        Throw New Exception("No dates were selected.", TELLERAException)
      End If

      Me.DialogResult = Windows.Forms.DialogResult.OK
      Me.Close()

    Catch ex As Exception
      If Not ctlSelected Is Nothing Then
        ctlSelected.Focus()
      End If
      ErrorHandler(ex)
    End Try
    ' Sits outside the Try block so the cursor is reset after both success and a handled error.
    Cursor = Cursors.Default
  End Sub

#End Region

#Region "Procedures"

  Private Sub ValidateFields()
    If calDateStart.DateSelected = Date.MinValue Then
      ctlSelected = calDateStart
      Throw New Exception("Start Date is required.", TELLERAException)
    End If
    If calDateEnd.DateSelected = Date.MinValue Then
      ctlSelected = calDateEnd
      Throw New Exception("End Date is required.", TELLERAException)
    End If
    If calDateEnd.DateSelected < calDateStart.DateSelected Then
      ctlSelected = calDateEnd
      Throw New Exception("End Date must be equal to or greater than the Start Date.", TELLERAException)
    End If
    If chkClosedAllDay.Checked = False Then
      ' Treats MinValue and the midnight 1/2/1900 value the same way: both mean no open time was
      ' entered.
      If timOpen.TimeSelected = Date.MinValue OrElse timOpen.TimeSelected = #1/2/1900 12:00:00 AM# Then
        ctlSelected = timOpen
        Throw New Exception("Open Time is required.", TELLERAException)
      End If
      If timClose.TimeSelected = Date.MinValue OrElse timClose.TimeSelected = #1/2/1900 12:00:00 AM# Then
        ctlSelected = timClose
        Throw New Exception("Close Time is required.", TELLERAException)
      End If
    End If
    ' Leaving every day unchecked means all days: each box is ticked, so Evaluate accepts every
    ' date in the range, and the user sees the ticks.
    If chkDayName1.Checked = False AndAlso _
       chkDayName2.Checked = False AndAlso _
       chkDayName3.Checked = False AndAlso _
       chkDayName4.Checked = False AndAlso _
       chkDayName5.Checked = False AndAlso _
       chkDayName6.Checked = False AndAlso _
       chkDayName7.Checked = False Then
      chkDayName1.Checked = True
      chkDayName2.Checked = True
      chkDayName3.Checked = True
      chkDayName4.Checked = True
      chkDayName5.Checked = True
      chkDayName6.Checked = True
      chkDayName7.Checked = True
    End If
  End Sub

#End Region

End Class
