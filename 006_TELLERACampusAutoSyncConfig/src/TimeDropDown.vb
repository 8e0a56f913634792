Imports System.Globalization.DateTimeFormatInfo

Public Class TimeDropDown
    Inherits UserControl

    Public Event TimeChanged(ByVal sender As Object, ByVal e As EventArgs)
    Public Enum DefaultTimeType
        StartTime
        EndTime
    End Enum
    Public Event Updated()

    ''' <summary>
    ''' 1/1/1900 means "no time". Every stored time uses that date as its base day.
    ''' </summary>
    Dim dteOldTimeSelected As Date = #1/1/1900#
    Dim dteTimeSelected As Date = #1/1/1900#
    Dim dteDefaultTime As Date
    Dim strTimeFormat As String = "h:mm tt"
    Dim intDefaultType As Integer
    Dim intTimeInterval As IntervalMinutes
    Dim blnParentIsGrid As Boolean
    Dim blnLockTimeSelection As Boolean

    Friend WriteOnly Property ParentIsGrid() As Boolean
        Set(ByVal Value As Boolean)
            blnParentIsGrid = Value
        End Set
    End Property

    Public Sub New()
        ' Required by Windows Form Designer
        InitializeComponent()
        ' Thirty minutes is the default interval for the dropdown list.
        intTimeInterval = IntervalMinutes.ThirtyMinutes
    End Sub 'New

    Public Property DefaultType() As DefaultTimeType
        Get
            DefaultType = intDefaultType
        End Get
        Set(ByVal Value As DefaultTimeType)
            intDefaultType = Value
        End Set
    End Property

    Public Property TimeFormat() As String
        Get
            Return strTimeFormat
        End Get
        Set(ByVal Value As String)
            strTimeFormat = Value
        End Set
    End Property

    Public Property TimeInterval() As IntervalMinutes
        Get
            Return intTimeInterval
        End Get
        Set(ByVal Value As IntervalMinutes)
            intTimeInterval = Value
        End Set
    End Property

    Public Property TimeSelected() As Date
        Get
            ' Parses and formats without raising Updated, so reading the property does not notify
            ' listeners.
            If VerifyTime(False) Then
                dteTimeSelected = TimeStringToDate(txtTime.Text)
                FormatTimeSelected(False)
            End If
            Return dteTimeSelected
        End Get
        Set(ByVal Value As Date)
            '-- Config has passed a time.
            dteTimeSelected = Value
            If Not DesignMode Then
                ' #12:00:00 AM# is the same value as Nothing (1/1/0001 midnight), and #1/1/1900#
                ' is the "no time" sentinel. Either one clears the control, so midnight on
                ' 1/1/1900 cannot be shown through this setter.
                If (dteTimeSelected <> #12:00:00 AM# AndAlso dteTimeSelected <> #1/1/1900#) Then
                    ' Strips the date part so the time sits on 1/1/1900, the same base day
                    ' TimeStringToDate uses. Without it, comparisons against parsed text never
                    ' match. Example: 3/15/2020 2:30 PM minus 43903 days gives 1/1/1900 2:30 PM.
                    dteTimeSelected = DateAdd(DateInterval.Day, -1 * DateDiff(DateInterval.Day, DateSerial(1900, 1, 1), dteTimeSelected), dteTimeSelected)
                    FormatTimeSelected()
                    cboTime.Text = Format(dteTimeSelected, TimeFormat)
                Else
                    ' The old value is set to the cleared value directly, so Updated is not raised
                    ' for this clear.
                    dteOldTimeSelected = dteTimeSelected
                    txtTime.Text = String.Empty
                    cboTime.Text = String.Empty
                End If
            End If
        End Set
    End Property

    Public Property LockTimeSelection() As Boolean
        Get
            Return blnLockTimeSelection
        End Get
        Set(ByVal Value As Boolean)
            blnLockTimeSelection = Value
        End Set
    End Property

    Public Property DefaultTime() As Date
        Get
            Return dteDefaultTime
        End Get
        Set(ByVal Value As Date)
            dteDefaultTime = Value
        End Set
    End Property

#Region "   Event Handlers  "
    Private Sub btnTime_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTime.Click
        Try
            ShowList()

            '-- Verify time.
            If VerifyTime() Then
                '-- Use value from control.
                dteTimeSelected = TimeStringToDate(txtTime.Text)
            ElseIf dteDefaultTime <> Nothing Then
                '-- Occurs when a default is set and the user deletes the value from the control.
                dteTimeSelected = dteDefaultTime
            End If

            If dteTimeSelected <> #12:00:00 AM# OrElse dteTimeSelected = TimeStringToDate(txtTime.Text) Then
                cboTime.Text = Format(dteTimeSelected, TimeFormat)
            End If

        Catch
            '-- No need to report to the user. Just leave.
        End Try
    End Sub

    Private Sub cboTime_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboTime.SelectionChangeCommitted
        '-- Common event for changing the "time" of the user control
        Try
            ' A null SelectedItem throws here and the Catch leaves everything unchanged.
            Me.dteTimeSelected = TimeStringToDate(Me.cboTime.SelectedItem.ToString)
            Me.FormatTimeSelected()
            Me.txtTime.Focus()
            HideList()
            ' TimeChanged also fires from txtTime_TextChanged when FormatTimeSelected sets the
            ' text, so one pick can notify listeners twice.
            RaiseEvent TimeChanged(sender, e)
        Catch
        End Try
    End Sub

    Private Sub TimeDropDown_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Leave
        Try
            ' Clears the stored time. Reading TimeSelected parses it again from the text.
            dteTimeSelected = #1/1/1900#
            '-- Hide the combo.
            HideList()
        Catch
            '-- No code.
        End Try
    End Sub

    Private Sub TimeDropDown_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            '-- Set the time format, time interval.
            strTimeFormat = CurrentInfo.ShortTimePattern
            cboTime.DropDownWidth = Width

            If TimeInterval = IntervalMinutes.Undefined Then TimeInterval = IntervalMinutes.ThirtyMinutes

            Dim dteTime As Date
            For intCounter As Integer = 0 To 23
                ' One base entry per hour from 12:00 AM. The list ends up with 288 items at five
                ' minutes, 144 at ten, 96 at fifteen, 48 at thirty and 24 for any other interval.
                dteTime = DateAdd(DateInterval.Hour, intCounter, CDate("12:00 am"))
                cboTime.Items.Add(Format(dteTime, TimeFormat))

                Select Case intTimeInterval
                    Case IntervalMinutes.FiveMinutes
                        cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 5, dteTime), TimeFormat))
                        cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 10, dteTime), TimeFormat))
                        cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 15, dteTime), TimeFormat))
                        cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 20, dteTime), TimeFormat))
                        cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 25, dteTime), TimeFormat))
                        cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 30, dteTime), TimeFormat))
                        cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 35, dteTime), TimeFormat))
                        cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 40, dteTime), TimeFormat))
                        cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 45, dteTime), TimeFormat))
                        cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 50, dteTime), TimeFormat))
                        cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 55, dteTime), TimeFormat))

                    Case IntervalMinutes.TenMinutes
                        cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 10, dteTime), TimeFormat))
                        cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 20, dteTime), TimeFormat))
                        cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 30, dteTime), TimeFormat))
                        cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 40, dteTime), TimeFormat))
                        cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 50, dteTime), TimeFormat))

                    Case IntervalMinutes.FifteenMinutes
                        cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 15, dteTime), TimeFormat))
                        cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 30, dteTime), TimeFormat))
                        cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 45, dteTime), TimeFormat))

                    Case IntervalMinutes.ThirtyMinutes
                        cboTime.Items.Add(Format(DateAdd(DateInterval.Minute, 30, dteTime), TimeFormat))
                End Select
            Next

            txtTime.Focus()
        Catch
            '-- No code.
        End Try
    End Sub

    Private Sub txtTime_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtTime.Enter, MyBase.Enter
        Try
            '-- First thing we do is hide the combo.
            HideList()
            '-- Select all text.
            txtTime.SelectAll()
        Catch
        End Try
    End Sub

    Private Sub txtTime_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtTime.KeyPress
        Try
            '-- PROCESS KEYS:
            '-- [+]  Add hour.
            '-- [-]  Subtract hour.
            '-- [CR] Bring focus to ListBox.
            If e.KeyChar = "-"c OrElse e.KeyChar = "="c OrElse e.KeyChar = "+"c Then
                Select Case e.KeyChar
                    Case "-"c
                        '-- Subtract the hour.
                        If VerifyTime() Then dteTimeSelected = TimeStringToDate(txtTime.Text) : SubtractHourFromTime()

                    Case "+"c, "="c
                        '-- Add the hour.
                        '-- Verify time first, value must be present.
                        If VerifyTime() Then dteTimeSelected = TimeStringToDate(txtTime.Text) : AddHourToTime()
                End Select
                ' Keeps the key character out of the text box. "=" is handled the same as "+".
                e.Handled = True
                FormatTimeSelected()
                txtTime.Focus()
            End If

            If e.KeyChar = ControlChars.Cr Then
                e.Handled = True
                '-- Wacks the drop-down list.
                btnTime.Focus()
                txtTime.Focus()
            End If
        Catch
            '-- No Code.
        End Try
    End Sub

    Private Sub txtTime_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtTime.Leave, MyBase.Leave
        Try
            If VerifyTime() = True Then
                dteTimeSelected = TimeStringToDate(Me.txtTime.Text)
                FormatTimeSelected()
            End If
        Catch
            '-- No code here.
        End Try
    End Sub

    Private Sub txtTime_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtTime.TextChanged
        RaiseEvent TimeChanged(sender, e)
    End Sub

    '-- Don't know another way to do this.
    Protected Overrides Function ProcessKeyPreview(ByRef m As System.Windows.Forms.Message) As Boolean
        ' Static, so the value is shared across every call on this instance. Handling alternates:
        ' one call runs the logic, the next only resets to 0 and passes the message on.
        Static intLevel As Integer
        If intLevel = 0 Then
            intLevel += 1
            '-- Get the key code.
            Dim iKeyCode As Keys = CType(m.WParam.ToInt32() And 65535, Keys)
            '-- Process Up or Down arrow keys for the text box.
            If blnParentIsGrid = True Then
                If iKeyCode = Keys.Tab Then
                    ' 39 is Keys.Right, so inside a grid Tab is passed on as a right-arrow key.
                    m.WParam = New System.IntPtr(39)
                End If
                ProcessKeyPreview = MyBase.ProcessKeyPreview(m)
                Exit Function
            End If
            If iKeyCode = Keys.Up OrElse iKeyCode = Keys.Down Then
                '-- Verify time.
                If VerifyTime() Then
                    dteTimeSelected = TimeStringToDate(txtTime.Text)
                    '-- Increase the time.
                    If iKeyCode = Keys.Up Then
                        AddHourToTime()
                    Else
                        SubtractHourFromTime()
                    End If
                End If
                FormatTimeSelected()
                txtTime.Focus()
                txtTime.SelectAll()
            End If
            ProcessKeyPreview = MyBase.ProcessKeyPreview(m)
        Else
            intLevel = 0
            ProcessKeyPreview = MyBase.ProcessKeyPreview(m)
        End If
    End Function

    '-- Shim our backcolor into the textbox control.
    Private Sub TimeDropDown_BackColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.BackColorChanged
        ' Guards against re-entry, because setting BackColor below raises this event again. The
        ' color moves to the text box and the control itself keeps the Control color.
        Static m_blnBackColorChangedActive As Boolean
        If m_blnBackColorChangedActive = False Then
            m_blnBackColorChangedActive = True
            txtTime.BackColor = BackColor
            BackColor = SystemColors.Control
            m_blnBackColorChangedActive = False
        End If
    End Sub

    '-- This prevents the control from moving the tab stop to the next control
    '-- when the tab key is pressed from the TextBox contained within the control.
    Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
        If keyData = Keys.Tab Then
            '-- You are leaving the control by using the tab key. Check the value and if is
            '-- not valid, set focus back to the control. You will never be able to tab out
            '-- until the value is corrected.
            If txtTime.Text <> String.Empty AndAlso VerifyTime(False) = False Then
                ' Consumes Tab so focus stays while the text is non-empty and invalid.
                ' VerifyTime(False) still shows the message and clears the text.
                Return True
            End If
        End If
        '-- All is groovy.
        Return MyBase.ProcessDialogKey(keyData)
    End Function
#End Region

#Region "   Public Functions    "
    Public Sub AddHourToTime()
        Try
            '-- Add an hour.
            dteTimeSelected = DateAdd(DateInterval.Hour, 1, dteTimeSelected)
            FormatTimeSelected()
        Catch
            '-- No code.
        End Try
    End Sub

    Public Sub FormatTimeSelected()
        FormatTimeSelected(True)
    End Sub

    Public Sub FormatTimeSelected(ByVal blnRaiseEvent As Boolean)
        Try
            '-- Set the text of the txtTime control.
            txtTime.Text = Format(dteTimeSelected, strTimeFormat).ToString
            txtTime.SelectAll()
            If blnRaiseEvent = True Then
                TimeUpdated()
            End If
        Catch
            '-- Do nothing.
        End Try
    End Sub
#End Region

#Region "   Private Procedures  "
    Private Sub TimeUpdated()
        '-- Test the time values first, if they are, the equal leave.
        If dteTimeSelected <> dteOldTimeSelected Then
            '-- Different, so set new values and Raise an Event.
            dteOldTimeSelected = dteTimeSelected
            RaiseEvent Updated()
        End If
    End Sub

    Private Sub HideList()
        Try
            cboTime.Text = String.Empty
            cboTime.DroppedDown = False
        Catch
            '-- No code here.
        End Try
    End Sub

    Private Sub ShowList()
        Try
            '-- Set focus to the combobox.
            cboTime.Focus()
            cboTime.DroppedDown = True
        Catch
            '-- No code here.
        End Try
    End Sub
#End Region

#Region "   Helper Functions    "
    Public Sub SubtractHourFromTime()
        Try
            '-- Subtract an hour.
            dteTimeSelected = DateAdd(DateInterval.Hour, -1, dteTimeSelected)
            FormatTimeSelected()
        Catch
            '-- No Code Here.
        End Try
    End Sub

    Private Function TimeStringToDate(ByVal strString As String) As Date
        Try
            '-- Make sure all the time separators are colons.
            strString = strString.Replace(".", ":").Replace("a:m:", "a.m.").Replace("p:m:", "p.m.")

            '-- Next, add an "M" if not present. This check what we want to accept as user input.
            Select Case Microsoft.VisualBasic.Strings.Right(strString, 1)
                Case "A", "a", "P", "p"
                    Return CDate("1/1/1900 " & strString & "M")
                Case Else
                    Return CDate("1/1/1900 " & strString)
            End Select
        Catch
            ' Any parse failure returns Date.MaxValue, which no parsed time on 1/1/1900 can equal,
            ' so VerifyTime rejects it while midnight (1/1/1900 12:00 AM) stays a valid time.
            Return Date.MaxValue
        End Try
    End Function 'TimeStringToDate

#Region "   Verification    "
    Private Function VerifyTime() As Boolean
        '-- Call with RaiseEvent = True.
        Return VerifyTime(True)
    End Function
    ''' <summary>
    ''' Returns True only for non-empty text that parses and, when locked, matches a list item.
    ''' Empty text returns False and sets the time to Nothing. The flag only controls Updated; the
    ''' message boxes still show.
    ''' </summary>
    Private Function VerifyTime(ByVal blnRaiseEvent As Boolean) As Boolean
        Try
            '-- If time is null, then time is null, get outta here.
            If txtTime.Text = String.Empty Then
                '-- Reset values.
                dteTimeSelected = Nothing
                txtTime.Text = String.Empty
                If blnRaiseEvent = True Then TimeUpdated()
            Else
                '-- Make the Parent Form have the Wait Cursor (MDI Client).
                If ParentForm IsNot Nothing Then
                    ParentForm.Cursor = Cursors.WaitCursor
                End If
                '-- Check to see if time string can be converted to a time;
                '-- otherwise, return a message to the user and set the focus back to the control.
                If TimeStringToDate(txtTime.Text) = Date.MaxValue Then
                    MessageBox.Show("'" & txtTime.Text & "' is not a valid time.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    '-- Set values.
                    dteTimeSelected = #1/1/1900#
                    txtTime.Text = String.Empty
                    If blnRaiseEvent = True Then TimeUpdated()
                    ' Pending messages are processed here before focus is moved back to this
                    ' control.
                    Application.DoEvents()
                    '-- Focus on the Parent Form (MDI Client).
                    If ParentForm IsNot Nothing Then
                        ParentForm.ActiveControl = Me
                    End If
                ElseIf blnLockTimeSelection = True AndAlso (cboTime.Items.Contains(Format(TimeStringToDate(txtTime.Text), CurrentInfo.ShortTimePattern)) = False) Then
                    MessageBox.Show("Invalid Time Selection.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    '-- Set values.
                    dteTimeSelected = #1/1/1900#
                    txtTime.Text = String.Empty
                    If blnRaiseEvent = True Then TimeUpdated()
                    Application.DoEvents()
                    '-- Focus on the Parent Form (MDI Client).
                    If ParentForm IsNot Nothing Then
                        ParentForm.ActiveControl = Me
                    End If
                Else
                    Return True
                End If
            End If
        Catch
            '-- No code.
        Finally
            '-- Set the Cursors.Default on the parent form, if present.
            If ParentForm IsNot Nothing Then
                ParentForm.Cursor = Cursors.Default
            End If
        End Try
    End Function 'VerifyTime

    Public Sub SelectAll()
        txtTime.SelectAll()
    End Sub
#End Region

#End Region

End Class 'TimeDropDown
