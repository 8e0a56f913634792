Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions

<System.Drawing.ToolboxBitmap("C:\dev\TELLERA .NET\TELLERA.ico")> Public Class TimeDropDown

    Public Event TimeChanged(ByVal sender As Object, ByVal e As EventArgs) 'Occurs after time has been updated
    Public Event Updated() 'Occurs after time has been updated
    Public Event ManuallyChanged() 'Occurs after the time has been modified in the control
    ''' <summary>
    ''' 1 Jan 1900 midnight marks a failed or reset time throughout. Starting the old value here
    ''' means formatting that value first raises no Updated.
    ''' </summary>
    Dim dteOldTimeSelected As Date = New Date(1900, 1, 1) 'Stores the old time value
    Dim dteTimeSelected As Date = New Date(1900, 1, 1) 'Holds the current time value that has been selected
    Dim dteDefaultTime As Date 'holds the default time
    Dim strTimeFormat As String = "h:mm tt" 'holds the time format
    Dim intDefaultType As Integer 'Holds the type of default time to use
    Dim intTimeInterval As Constants.IntervalMinutes 'Holds the interval between times
    Dim blnParentIsGrid As Boolean 'Holds information about type of parent.  If true then tab key needs to be re-mapped
    Dim blnLockTimeSelection As Boolean 'Holds if this time control should only allow to pick from dropdown list

    ' Enumerates the default types for the control
    Enum DefaultTimeType
        StartTime = 0 'Sets default time to user's start time
        EndTime = 1 'Sets default time to user's end time
        None = 2 'No default time: the box keeps what was typed, or stays empty
        ' Names the other parts' forms use for these values.
        [StartDay] = StartTime
        [StartOfDay] = StartTime
        [Open] = StartTime
        [Min] = StartTime
        [WorkingHoursStartDefault] = StartTime
        [EndDay] = EndTime
        [EndOfDay] = EndTime
        [Close] = EndTime
        [Max] = EndTime
        [WorkingHoursEndDefault] = EndTime
        [Blank] = None
        [BlankTime] = None
        [BlankLine] = None
        [Null] = None
        [Regular] = None
        [Current] = None
        [CurrentTime] = None
        [CurrentMinute] = None
        [DefaultTime] = None
    End Enum

    Public Sub New()
        'This call is required by the Windows Form Designer.
        Call Me.InitializeComponent()
        ' Assigned before Load, where any nonzero interval is swapped for the user's.
        Me.intTimeInterval = Constants.IntervalMinutes.ThirtyMinutes
    End Sub

    ''' <summary>
    ''' When True, ProcessKeyPreview turns Tab into Right and does not handle Up and Down.
    ''' </summary>
    Friend WriteOnly Property ParentIsGrid() As Boolean
        Set(ByVal value As Boolean)
            blnParentIsGrid = value
        End Set
    End Property

    ''' <summary>
    ''' Property to set which default time you would like to use (START/END Time)
    ''' </summary>
    ''' <value>Shared Public values(ENDTIME/STARTTIME)</value>
    ''' <remarks></remarks>
    Public Property DefaultType() As DefaultTimeType
        Get
            ' Stored as Integer; btnTime_Click acts only on 0 and 1.
            Return intDefaultType
        End Get
        Set(ByVal Value As DefaultTimeType)
            intDefaultType = Value
        End Set
    End Property

    ''' <summary>
    ''' Property to set the time format
    ''' </summary>
    ''' <value>String value</value>
    ''' <remarks>This property changes how time is formatted in the control.</remarks>
    Public Property TimeFormat() As String
        Get
            Return strTimeFormat
        End Get
        Set(ByVal Value As String)
            ' Load overwrites this when the user format is non-empty. Existing list entries keep
            ' the format they were built with.
            strTimeFormat = Value
        End Set
    End Property

    ''' <summary>
    ''' Property to set the time interval between entries in the drop down for this control.
    ''' </summary>
    ''' <remarks>Interval is replaced by the user's default when the control loads, unless it is set to none.</remarks>
    Public Property TimeInterval() As Constants.IntervalMinutes
        Get
            Return intTimeInterval
        End Get
        Set(ByVal Value As Constants.IntervalMinutes)
            ' Read only in Load, so a later change does not rebuild the list.
            intTimeInterval = Value
        End Set
    End Property

    ''' <summary>
    ''' Property to return the time that has been selected
    ''' </summary>
    ''' <value>Date value.</value>
    ''' <returns>Returns a date representing the selected time or Date.MinValue</returns>
    ''' <remarks>Do not use this property to set a value for the control.  This property allows
    ''' to read the selected date only.  A date value of Date.MinValue is an empty date. </remarks>
    Public Property TimeSelected() As System.DateTime
        Get
            'Set the date to the current time selected in the combobox
            If Me.VerifyTime(False) = True Then
                ' Reading this property runs VerifyTime, which can show a message box and clear
                ' invalid text. Empty text leaves Date.MinValue, invalid text leaves 1 Jan 1900
                ' midnight, and Updated is not raised from here.
                Me.dteTimeSelected = TimeStringToDate(Me.txtTime.Text)
                Me.FormatTimeSelected(False)
            End If

            'Return the dteTimeSelected
            Return Me.dteTimeSelected
        End Get

        Set(ByVal Value As System.DateTime)
            ' Only the time of day is kept. The day difference from 1 Jan 1900 is subtracted, so 3
            ' Jan 1900 9:15 AM becomes 1 Jan 1900 9:15 AM, matching what TimeStringToDate returns.
            ' Nothing and 1 Jan 1900 midnight both clear the control instead.
            Me.dteTimeSelected = Value

            'The following code is added because this property is used to populate the control
            If Me.DesignMode = True Then Exit Property

            'Notice, we want to check if the value is a valid date
            If (Me.dteTimeSelected <> Nothing AndAlso Me.dteTimeSelected <> New Date(1900, 1, 1)) Then
                'Convert the date to one needed by the time control
                Me.dteTimeSelected = DateAdd(DateInterval.Day, (-1 * DateAndTime.DateDiff(DateInterval.Day, DateSerial(1900, 1, 1), Me.dteTimeSelected, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)), Me.dteTimeSelected)

                'Format the time selected control
                FormatTimeSelected()

                'Set the text of the combobox to the date selected
                cboTime.Text = Format(Me.dteTimeSelected, Me.TimeFormat)
            Else
                'Set Date returned in the event to Nothing
                Me.dteOldTimeSelected = Me.dteTimeSelected

                'Reset the update date control to blank
                txtTime.Text = String.Empty
                ' dteOldTimeSelected was set to the cleared value above, so clearing this way
                ' raises no Updated. Clearing txtTime still raises TimeChanged through
                ' TextChanged.
                cboTime.Text = String.Empty

            End If
        End Set
    End Property

    ''' <summary>
    ''' When True, VerifyTime accepts only text matching an entry in the drop-down list.
    ''' </summary>
    Public Property LockTimeSelection() As Boolean
        Get
            Return blnLockTimeSelection
        End Get
        Set(ByVal Value As Boolean)
            blnLockTimeSelection = Value
        End Set
    End Property

    ''' <summary>
    ''' Property that allows you to establish the default time for the control.
    ''' </summary>
    ''' <value>Datetime value</value>
    ''' <remarks>If not set, the control will use the user's default start/end time</remarks>
    Public Property DefaultTime() As Date
        Get
            ' Date.MinValue means unset, and btnTime_Click then falls back to the user's start or
            ' end time.
            Return dteDefaultTime
        End Get
        Set(ByVal value As Date)
            dteDefaultTime = value
        End Set
    End Property

    ''' <summary>
    ''' Handles the opening of the combo box list to show the time options available
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnTime_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTime.Click
        ' Because ShowList runs first, txtTime's Leave has already validated the text. Invalid
        ' text shows its message and is cleared, and then the default time is used.
        ' ManuallyChanged is raised even if the time did not change.
        Try
            'Show the list options
            Me.ShowList()

            'If the dates are empty we need to set the default time
            If Me.VerifyTime() = True Then

                'Set the date to the current time selected in the combobox
                Me.dteTimeSelected = TimeStringToDate(Me.txtTime.Text)

            ElseIf Me.dteDefaultTime = Nothing Then

                'No default time to use, so default to user default start time.
                Select Case Me.intDefaultType
                    ' Only the two DefaultTimeType values are handled; any other stored integer
                    ' leaves dteTimeSelected as VerifyTime left it.
                    Case TimeDropDown.DefaultTimeType.StartTime
                        Me.dteTimeSelected = TELLERAUser.DefaultStartTime
                    Case TimeDropDown.DefaultTimeType.EndTime
                        Me.dteTimeSelected = TELLERAUser.DefaultEndTime
                End Select
            Else
                'Set the default time to the control default time
                Me.dteTimeSelected = Me.dteDefaultTime
            End If

            'Set the dialog display to the appropriate date
            If (Me.dteTimeSelected <> Nothing OrElse Me.dteTimeSelected = Me.TimeStringToDate(txtTime.Text)) Then
                Me.cboTime.Text = Format(Me.dteTimeSelected, Me.TimeFormat)
            End If

            'OK, the time has been changed manually.  Raise the event
            RaiseEvent ManuallyChanged()

        Catch
            'Throw away and try to continue
        End Try
    End Sub

    ''' <summary>
    ''' Handles the selection of the date on the form.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cboTime_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTime.SelectionChangeCommitted
        Try
            'Set the date to the date returned by the dialog
            Me.dteTimeSelected = TimeStringToDate(cboTime.SelectedItem.ToString)
            Me.FormatTimeSelected()
            Me.txtTime.Focus()
            Me.HideList()
            ' Setting txtTime's text in FormatTimeSelected already raised TimeChanged once through
            ' TextChanged, so handlers can see it twice for one pick; here the sender is the
            ' combo.
            RaiseEvent TimeChanged(sender, e)
        Catch
            'Throw away and try to continue
        End Try
    End Sub

    ''' <summary>
    ''' Handles when focus is moved away from the control
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>We need to ensure that we hide the combobox list so that if the user comes back to the control, 
    ''' it is not already shown.</remarks>
    Private Sub TimeDropDown_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave
        Try
            'Reset the selected time
            Me.dteTimeSelected = New Date(1900, 1, 1)
            Me.HideList()

        Catch
            'Throw away and try to continue
        End Try
    End Sub
    ''' <summary>
    ''' Handles the initial control loading to set up the time combobox.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TimeDropDown_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Without a loaded user nothing is set up: the list stays empty, and TimeFormat and
            ' TimeInterval keep their current values.
            If TELLERAUser Is Nothing = False Then
                If TELLERAUser.FormatTime <> String.Empty Then
                    ' This overrides any TimeFormat set before Load.
                    Me.strTimeFormat = TELLERAUser.FormatTime
                End If

                ' Set once here; later resizes leave the drop-down width as it was.
                Me.cboTime.DropDownWidth = Me.Width

                ' Nothing for an enum is zero, so only a nonzero interval is replaced by the
                ' user's; the constructor's 30 always is.
                If Me.TimeInterval <> Nothing Then
                    Me.TimeInterval = TELLERAUser.TimeInterval
                End If

                Dim dte As Date
                ' Every hour gets an entry plus its sub-slots: 24 entries with None, 48 with
                ' HalfHour, 96 with QuarterHr, 144 with TenMin and 288 with FiveMin. Any other
                ' value gives only the hourly 24. Entries are strings in the format current at
                ' this point.
                For i As Integer = 0 To 23
                    dte = DateAdd(DateInterval.Hour, i, CDate("12:00 am"))
                    Me.cboTime.Items.Add(Format(dte, Me.TimeFormat))
                    Select Case Me.TimeInterval
                        Case Constants.IntervalMinutes.None
                        Case Constants.IntervalMinutes.FiveMin
                            Me.cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 5, dte), Me.TimeFormat))
                            Me.cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 10, dte), Me.TimeFormat))
                            Me.cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 15, dte), Me.TimeFormat))
                            Me.cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 20, dte), Me.TimeFormat))
                            Me.cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 25, dte), Me.TimeFormat))
                            Me.cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 30, dte), Me.TimeFormat))
                            Me.cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 35, dte), Me.TimeFormat))
                            Me.cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 40, dte), Me.TimeFormat))
                            Me.cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 45, dte), Me.TimeFormat))
                            Me.cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 50, dte), Me.TimeFormat))
                            Me.cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 55, dte), Me.TimeFormat))
                        Case Constants.IntervalMinutes.TenMin
                            Me.cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 10, dte), Me.TimeFormat))
                            Me.cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 20, dte), Me.TimeFormat))
                            Me.cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 30, dte), Me.TimeFormat))
                            Me.cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 40, dte), Me.TimeFormat))
                            Me.cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 50, dte), Me.TimeFormat))
                        Case Constants.IntervalMinutes.QuarterHr
                            Me.cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 15, dte), Me.TimeFormat))
                            Me.cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 30, dte), Me.TimeFormat))
                            Me.cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 45, dte), Me.TimeFormat))
                        Case Constants.IntervalMinutes.HalfHour
                            Me.cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 30, dte), Me.TimeFormat))
                    End Select
                Next i
                'Set the tab order for this control by setting focus to this control
                Me.txtTime.Focus()
            End If
        Catch
            'Throw away and try to continue
        End Try
    End Sub

    ''' <summary>
    ''' Handles the proper display format to be shown when gaining access to the control.
    ''' </summary>
    ''' <param name="sender">Sender object</param>
    ''' <param name="e">Arguments passed.</param>
    ''' <remarks></remarks>
    Private Sub txtTime_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTime.Enter, MyBase.Enter
        Try
            ' Also bound to the control's own Enter, so focus never returns to a list left open.
            Me.HideList()

            Me.txtTime.SelectAll()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Handles the key press event to handle certain events into the control. 
    ''' Allows for key changes that will increment or decrement the time by +/- (1 hour).
    '''     + or = adds one hour
    '''     - subtracts one hour
    ''' </summary>
    ''' <param name="sender">Object sending the event</param>
    ''' <param name="e">Key press event object.</param>
    ''' <remarks></remarks>
    Private Sub txtTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTime.KeyPress
        Try
            'Check to see if the arrow keys were pressed
            If e.KeyChar = "-"c OrElse e.KeyChar = "="c OrElse e.KeyChar = "+"c Then

                ' When verification fails, FormatTimeSelected below still rewrites the text from
                ' what VerifyTime left there: Date.MinValue for empty text or 1 Jan 1900 midnight
                ' for invalid text, both shown as midnight.
                Select Case e.KeyChar
                    Case "+"c
                        ' VerifyTime only checks the text, so the shown time is copied into
                        ' dteTimeSelected before the hour step is applied.
                        If VerifyTime() = True Then
                            Me.dteTimeSelected = TimeStringToDate(Me.txtTime.Text)
                            Me.AddHourToTime()
                        End If

                    Case "-"c
                        If VerifyTime() = True Then
                            Me.dteTimeSelected = TimeStringToDate(Me.txtTime.Text)
                            Me.SubtractHourFromTime()
                        End If

                    Case "="c
                        If VerifyTime() = True Then
                            Me.dteTimeSelected = TimeStringToDate(Me.txtTime.Text)
                            Me.AddHourToTime()
                        End If

                End Select

                'Set the key to handled.  This prevent other events from firing.
                e.Handled = True

                'Reformat the text.
                FormatTimeSelected()

                'Ensure that the text box is selected.
                txtTime.Focus()
            End If

            'Look to see if ENTER has been pressed.
            If e.KeyChar = ChrW(Keys.Enter) Then
                'If entering has been pressed, then we should set the highlight on the ok button and enter focus there.

                'Set event handled to true
                e.Handled = True

                'Set focus back to the button
                btnTime.Focus()

                'Set focus to the time selection
                txtTime.Focus()
            End If

            ' Raised for every key press, including Enter and keys that leave the text unchanged.
            ' Enter above bounces focus to btnTime and back, which fires txtTime's Leave (validate
            ' and reformat) and Enter (select all).
            RaiseEvent ManuallyChanged()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Handles the leave event for this control.  This allows the application to properly verify the text
    ''' entered for time.
    ''' </summary>
    ''' <param name="sender">Object passed.</param>
    ''' <param name="e">Event arguments.</param>
    ''' <remarks></remarks>
    Private Sub txtTime_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTime.Leave, MyBase.Leave
        Try
            'Verify that we do have a date
            If Me.VerifyTime() = True Then
                'Set the date to the current time selected in the combobox
                Me.dteTimeSelected = TimeStringToDate(Me.txtTime.Text)
                ' FormatTimeSelected raises Updated only if the parsed time differs from the last
                ' reported one.
                Me.FormatTimeSelected()
            End If
        Catch
            'Throw away and try to continue
        End Try
    End Sub

    ''' <summary>
    ''' Handles the event when the control is changed by a user.  We wish to raise the Change Event.
    ''' </summary>
    ''' <param name="sender">obj passed calling event</param>
    ''' <param name="e">event args passed</param>
    ''' <remarks>There is little error handling for this event as we do not want to raise an error.
    ''' If an error occures, we just need to log it.</remarks>
    Private Sub txtTime_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTime.TextChanged
        Try
            'OK, event was changed.  We need to raise this event to the parent of this control.
            RaiseEvent TimeChanged(sender, e)

        Catch ex As Exception
            'Throw away and try to continue, copy error to log File.
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handles the keypreview for the control.  This allows to override the various keystroke events 
    ''' when this control is the active control.
    ''' </summary>
    ''' <param name="m">Message passed to function.</param>
    ''' <returns>true indicates the message has been processed, false indicates otherwise and the message is sent to the control.</returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        ' Only key-down messages are examined and passed to the base. Other messages, such as
        ' char and key-up, reset the counter and fall through, returning False without
        ' calling the base. Static locals in an instance method are kept per control instance.
        Static intEntry As Integer  'Establishes a static variable that will allow us to track how many times the code 
        'has entered the procedure.
        'This function gets called for several messages each time the user presses a keyboard
        'button.

        ' If this is a key-down message then we need to evaluate the event on the form.
        If m.Msg = &H100 Then 'WM_KEYDOWN
            'If the code is entering this process then it calls the function twice.  Therfore, we need to 
            'look to see if this variable is equal to 0.  If so, then we know that this is our first time
            'processing the key event.  

            'We need to increment the entry variable by one so that we can push this process
            intEntry += 1

            'Get the key code of the keystroke that we want to trap.
            Dim keyCode As Keys = CType(m.WParam.ToInt32, Keys) And Keys.KeyCode

            'Now, we look to see if the parent is a grid and if so, we need to remap the tab button to 
            'handle the grid.  
            If blnParentIsGrid = True Then
                'OK, we know that the parent is a grid, so we need to do our remap
                If keyCode = Keys.Tab Then
                    'Change the value of the keystroke to a right arrow
                    m.WParam = New IntPtr(39)
                End If

                ' Tab is rewritten in place before the base sees it, so the grid receives
                ' Keys.Right. No other key changes, and Up and Down are not handled in grid mode.
                Return MyBase.ProcessKeyPreview(m)
            Else
                'The only keystrokes processed by the control is the Up or Down buttons.
                If keyCode = Keys.Up OrElse keyCode = Keys.Down Then
                    ' As with + and -, the step applies to the shown text.
                    If Me.VerifyTime() = True Then
                        Me.dteTimeSelected = TimeStringToDate(Me.txtTime.Text)
                        If keyCode = Keys.Up Then
                            'Add an hour to the current time
                            AddHourToTime()
                        Else
                            'Subtract an hour from the current time
                            SubtractHourFromTime()
                        End If
                    End If

                    'Reformat the text.
                    FormatTimeSelected()

                    'Ensure that the text box is selected.
                    txtTime.Focus()
                    txtTime.SelectAll()
                End If
                'Pass on all other keystrokes.
                Return MyBase.ProcessKeyPreview(m)
            End If

        Else
            'We are processing this second event handler.  Therefore, we need to let the keystroke
            'proceed.
            intEntry = 0

        End If
    End Function

    ' Handles when the background control has changed to assure that the user does not inadvertently change the
    ' background color for the control.
    Private Sub TimeDropDown_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.BackColorChanged
        ' Setting MyBase.BackColor below raises this event again, and the flag stops that nested
        ' call. A colour set on the control goes to txtTime, while the control itself stays
        ' SystemColors.Control.
        Static blnBackColorProcessing As Boolean

        'If in the process of changing the color, then we do not want to process the control again.
        If blnBackColorProcessing = True Then Exit Sub

        'OK, need to set this to true so that code does not look to process again.
        blnBackColorProcessing = True

        'Now we need to populate the control from the current calling control.
        txtTime.BackColor = MyBase.BackColor

        'Now we need to set the control back to base.
        MyBase.BackColor = SystemColors.Control

        'We are all done processing, so we can enable this code to run again.
        blnBackColorProcessing = False

    End Sub

    ''' <summary>
    ''' Handles when the tab button is pressed on the keyboard.  We wish
    ''' to ensure that time has been verified by the control.
    ''' </summary>
    ''' <param name="keyData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean

        'If the tab button is pressed, then we need to look to make sure the Verify Time works.
        If keyData = Keys.Tab Then

            'Is text blank?
            If txtTime.Text <> String.Empty AndAlso Me.VerifyTime(False) <> True Then
                ' Swallowing Tab keeps focus here after VerifyTime(False) has shown its message
                ' and cleared the text; Updated is not raised. Empty text passes. Shift+Tab
                ' arrives as Tab Or Shift and is not caught by this test.
                Return True
            Else
                Return MyBase.ProcessDialogKey(keyData)
            End If
        Else
            Return MyBase.ProcessDialogKey(keyData)
        End If

    End Function

    ''' <summary>
    ''' Modifies the value of the time property to add 1 hour
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub AddHourToTime()
        Try
            ' The date part is not held at 1 Jan 1900: 11:30 PM on 1 Jan 1900 plus one hour gives
            ' 12:30 AM on 2 Jan 1900. That no longer equals a freshly parsed 12:30 AM until the
            ' text is parsed again.
            Me.dteTimeSelected = DateAdd(DateInterval.Hour, 1, dteTimeSelected)
            FormatTimeSelected()

        Catch
            'Throw away and try to continue
        End Try
    End Sub

    ''' <summary>
    ''' Sub to format the date selected.
    ''' Requires the date to be selected.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub FormatTimeSelected()
        Me.FormatTimeSelected(True)
    End Sub

    'Overload method that formats dteTimeSelected with formatting strTimeFormat.  
    ''' <summary>
    ''' Formats the dte time selected. Requires the date to be selected.
    ''' </summary>
    ''' <param name="blnRaiseEvent">if true raises the event</param>
    ''' <remarks></remarks>
    Public Sub FormatTimeSelected(ByVal blnRaiseEvent As Boolean)
        Try
            ' Setting the text raises TimeChanged through TextChanged whatever blnRaiseEvent is;
            ' only Updated depends on the flag.
            Me.txtTime.Text = Format(Me.dteTimeSelected, Me.strTimeFormat).ToString
            Me.txtTime.SelectAll()

            'Raise the event so that Time-Line controls can move at the same time that this control updates
            If blnRaiseEvent = True Then
                Me.TimeUpdated()
            End If

        Catch
            'Throw away and try to continue
        End Try
    End Sub

    ''' <summary>
    ''' Updates the time property created for this control.
    ''' </summary>
    ''' <remarks>When a new time is selected from the control, the property (TimeSelected)
    ''' property is updated.  This property allows for the direct setting of the control.
    ''' </remarks>
    Private Sub TimeUpdated()
        'Look to see if the date was changed
        If Me.dteTimeSelected <> Me.dteOldTimeSelected Then
            'Yes, the date has been changed.
            'Set the old date to the new date selection, so that we can keeo track
            'of updates
            dteOldTimeSelected = dteTimeSelected

            'Raise the event that indicates that the value on the form was changed.
            RaiseEvent Updated()
        End If

    End Sub

    ''' <summary>
    ''' Hides the dropdown list for the control
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub HideList()
        Try
            Me.cboTime.Text = String.Empty
            Me.cboTime.DroppedDown = False
        Catch
            'Eat error and try to keep going
        End Try
    End Sub

    ''' <summary>
    ''' Displays the dropdown list for the control
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ShowList()
        ' cboTime sits under txtTime at the same position, lower in z-order because it was added
        ' later, so only its dropped list is visible. Focusing it first moves focus off txtTime,
        ' whose Leave handler validates the text before the list opens.
        Try
            'Show the list options
            Me.cboTime.Focus()
            Me.cboTime.DroppedDown = True

        Catch
            'Eat error and try to keep going
        End Try
    End Sub

    ''' <summary>
    ''' Modifies the value of the time property to subtract 1 hour
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SubtractHourFromTime()
        Try
            ' One hour before 12:30 AM on 1 Jan 1900 is 11:30 PM on 31 Dec 1899; only the time
            ' part is shown.
            Me.dteTimeSelected = DateAdd(DateInterval.Hour, -1, dteTimeSelected)
            FormatTimeSelected()

        Catch
            'Throw away and try to continue
        End Try
    End Sub

    ''' <summary>
    ''' Converts a string to a time for storage.  Accounts for different formats to verify
    ''' a value.
    ''' </summary>
    ''' <param name="strString">The string you wish the time to be based on</param>
    ''' <returns>Returns the time based on the string passed.</returns>
    ''' <remarks></remarks>
    Private Function TimeStringToDate(ByVal strString As String) As Date
        Try
            'Used to store the string
            Dim strTime As String

            'Determines if the AM/PM or military formating is used and sets the appropriate 
            'variable equal to the appropriate letter
            Dim strAMPM As String = (Microsoft.VisualBasic.Right(strString, 1)).ToUpper

            'Verifies that the string value being passed is in military format
            Dim i As Integer = strString.IndexOf(".")
            ' A period is read as the hour separator only when the format itself has none and it
            ' follows one or two digits: "9.30" becomes "9:30", and "14.45" becomes "14:45".
            If strTimeFormat.Contains(".") = False Then
                If i = 1 OrElse i = 2 Then
                    'Removes the period used in military time
                    strString = strString.Substring(0, i) & ":" & strString.Substring(i + 1)
                End If

            End If

            'Sets strTime to the appropriate value and then passes it to TimeValue to convert to a date
            If strAMPM = "A" OrElse strAMPM = "P" Then
                ' A trailing A or P gets its M appended, so "9:30 p" becomes "1/1/1900 9:30 pM".
                ' The 1/1 prefix reads the same in day-first and month-first cultures, so every
                ' result falls on 1 Jan 1900.
                strTime = "1/1/1900 " & strString & "M"
                Return CDate(strTime)
            Else
                If strAMPM = "M" Then
                    strTime = "1/1/1900 " & strString
                    Return CDate(strTime)
                Else
                    'Handle for the following formats:
                    ' HH:mm
                    ' HHmm
                    ' H:mm
                    Dim dtStart As DateTime
                    ' The control's own format is tried first. "1430" matches HHmm and "9:05"
                    ' matches H:mm. The parsed date part is dropped; seconds are kept.
                    Dim dateformats As String() = {Me.strTimeFormat, "HH:mm", "HHmm", "H:mm"}
                    If DateTime.TryParseExact(strString, dateformats, System.Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.None, dtStart) Then
                        Return New DateTime(1900, 1, 1, dtStart.Hour, dtStart.Minute, dtStart.Second)
                    End If
                End If

            End If

            ' Date.MaxValue is the failure value; callers compare against it to detect an
            ' unparseable string, and no parsed time on 1 Jan 1900, midnight included, equals it.
            ' Empty input ends here, and any exception, such as from CDate, ends in the catch with
            ' the same value.
            Return Date.MaxValue

        Catch
            'Throw away and try to continue
            Return Date.MaxValue
        End Try
    End Function


    ''' <summary>
    ''' Performs the process of verifying that the time entered is correct.
    ''' </summary>
    ''' <returns>Returns a true/false value indicating if the date is valid.
    ''' False means the value is not a date.</returns>
    ''' <remarks></remarks>
    Private Function VerifyTime() As Boolean
        Return VerifyTime(True)
    End Function

    ''' <summary>
    ''' Performs the process of verifying that the date entered is correct.
    ''' </summary>
    ''' <param name="blnRaiseEvent">Bolean variable indicating whether to raise the time updated event</param>
    ''' <returns>Returns a true/false value indicating if the date is valid.
    ''' False means the value is not a date.</returns>
    ''' <remarks></remarks>
    Private Function VerifyTime(ByVal blnRaiseEvent As Boolean) As Boolean
        ' True is returned only from the valid branch; empty text, invalid text and any exception
        ' return False. The wait cursor is set only for non-empty text, but the Finally always
        ' restores Default.
        Try

            'First verify that something has been entered.
            If txtTime.Text = String.Empty Then
                ' Empty text stores Date.MinValue, not the 1 Jan 1900 failure value.
                Me.dteTimeSelected = Nothing
                Me.txtTime.Text = String.Empty

                If blnRaiseEvent = True Then
                    Me.TimeUpdated()
                End If

            Else

                'OK, set our cursor to busy
                If Me.ParentForm IsNot Nothing Then Me.ParentForm.Cursor = Cursors.WaitCursor

                'Notice, we want to check if the value is a valid date
                If Me.TimeStringToDate(Me.txtTime.Text) = Date.MaxValue Then
                    'This is not a valid date.  
                    MessageBox.Show("'" & Me.txtTime.Text & "' is not a valid time.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ' The message box is modal, and callers include the TimeSelected getter and
                    ' Tab handling, so any of them can show it. Clearing the text raises
                    ' TimeChanged even when blnRaiseEvent is False.
                    Me.dteTimeSelected = New Date(1900, 1, 1)
                    Me.txtTime.Text = String.Empty

                    'Set date returned in the event to blank
                    If blnRaiseEvent = True Then
                        Me.TimeUpdated()
                    End If

                    'Set the control focus back to this control.
                    Application.DoEvents()
                    ' DoEvents runs pending messages, which can re-enter this control's handlers,
                    ' before focus is pulled back here.
                    If Me.ParentForm IsNot Nothing Then Me.ParentForm.ActiveControl = Me

                ElseIf Me.blnLockTimeSelection = True AndAlso Me.cboTime.Items.Contains(Format(TimeStringToDate(Me.txtTime.Text), Me.TimeFormat)) = False Then
                    MessageBox.Show("Invalid Time Selection.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.dteTimeSelected = New Date(1900, 1, 1)
                    Me.txtTime.Text = String.Empty

                    'Set date returned in the event to blank
                    If blnRaiseEvent = True Then
                        Me.TimeUpdated()
                    End If

                    'Set the control focus back to this control.
                    Application.DoEvents()
                    If Me.ParentForm IsNot Nothing Then Me.ParentForm.ActiveControl = Me
                Else
                    'This is a valid date so we will return this as a true
                    Return True
                End If

            End If
        Catch
            'We will eat errors and try to continue.
        Finally
            'Sure back to normal state. Reset cursor on parent form.
            If Me.ParentForm IsNot Nothing Then Me.ParentForm.Cursor = Cursors.Default
        End Try
    End Function

    Public Sub SelectAll()
        Try
            Me.txtTime.SelectAll()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
