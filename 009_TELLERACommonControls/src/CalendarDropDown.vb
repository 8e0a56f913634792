' Date-entry control that pairs a text box with a button opening a calendar dialog, keeping the
' parsed value in objDateSelected and the shown text in txtDate. VerifyDate strips trailing
' non-numeric characters when the format is FormatDateShortPlusDay. It rejects text that does not
' parse, or whose year is before 1900, with a message, clearing both text and value. FinalizeDate
' (on leave) and the DateSelected getter then store the parsed value and rewrite the text through
' FormatDateSelected. The keys +, =, -, Up and Down move the date by a day, d and t set
' GetTodayOffSet, and DateChanged and DateValidated report edits to the host.
Imports System.Windows.Forms
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Functions


<System.Drawing.ToolboxBitmap("C:\dev\TELLERA .NET\TELLERA.ico")>
Public Class CalendarDropDown

    ''' <summary>
    ''' Set by the host through ParentIsGrid; when True, ProcessKeyPreview rewrites Tab keys.
    ''' </summary>
    Private blnParentIsGrid As Boolean
    ''' <summary>
    ''' Consumed by txtDate_TextChanged: the next text change raises DateValidated once and clears
    ''' the flag.
    ''' </summary>
    Private blnDateValidated As Boolean
    Private blnKeyUp As Boolean
    Private blnKeyDown As Boolean
    ''' <summary>
    ''' An explicit value from the host wins; Load fills it with the user's FormatDateShort only
    ''' when it is empty.
    ''' </summary>
    Private strDateFormat As String
    Private intBuildingID As Integer

    Public Event DateChanged()

    Public Event DateValidated()

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Properites"

    ''' <summary>
    ''' The getter has side effects: it validates without raising DateValidated, may show an error
    ''' and clear the text, and rewrites txtDate in DateFormat. It returns Nothing when there is no
    ''' holder or the text was empty or invalid.
    ''' </summary>
    Public Property DateSelected() As Date
        Get
            DateSelected = Nothing
            If objDateSelected Is Nothing Then Exit Property
            If VerifyDate(True) Then

                Dim strDate As String = txtDate.Text

                'GET Right Numeric Part Of String:
                If Not TELLERAUser Is Nothing Then
                    If DateFormat = TELLERAUser.FormatDateShortPlusDay Then


                        ' Example: text ending in " Tue" loses four characters, one per pass,
                        ' leaving the numeric date; the empty-string test stops the loop when no
                        ' digit remains.
                        If Not IsNumeric(Microsoft.VisualBasic.Right(strDate, 1)) Then

                            Do Until strDate = String.Empty OrElse IsNumeric(Microsoft.VisualBasic.Right(strDate, 1))
                                strDate = strDate.Remove(strDate.Length - 1)
                            Loop

                        End If

                    End If
                End If

                If strDate <> String.Empty Then
                    objDateSelected.DateSelected = strDate
                    FormatDateSelected()
                End If

            End If
            DateSelected = objDateSelected.DateSelected

        End Get
        Set(value As Date)
            ' Ignored at design time.
            If Me.DesignMode Then Exit Property
            If objDateSelected Is Nothing Then objDateSelected = New DateSelected
            ' Any year of 1900 or earlier counts as no date: the holder gets Nothing and the text
            ' box is cleared.
            If (Year(value) <= 1900) Then value = Nothing
            objDateSelected.DateSelected = value
            If value <> Nothing Then
                objDateSelected.DateSelected = TELLERA.Common.Functions.DateOnly(value)
                FormatDateSelected()
            Else
                txtDate.Text = Nothing
            End If

            Me.Refresh()

        End Set
    End Property

    Friend WriteOnly Property ParentIsGrid() As Boolean
        Set(ByVal Value As Boolean)

            blnParentIsGrid = Value

        End Set
    End Property

    ''' <summary>
    ''' Writes raw text without parsing; the holder sees it only when VerifyDate, FinalizeDate or
    ''' the DateSelected getter next runs.
    ''' </summary>
    Public WriteOnly Property ProposedValue() As String
        Set(ByVal Value As String)

            txtDate.Text = Value

        End Set
    End Property

    Public Property DateFormat() As String
        Get
            DateFormat = strDateFormat
        End Get
        Set(ByVal Value As String)

            strDateFormat = Value

        End Set
    End Property

    ''' <summary>
    ''' Passed to the calendar dialog as HolidayBuildingID when ShowCalendar opens it.
    ''' </summary>
    Public Property BuildingID() As Integer
        Get
            BuildingID = intBuildingID
        End Get
        Set(ByVal Value As Integer)

            intBuildingID = Value

        End Set
    End Property
#End Region

#Region "Events"

    Private Sub btnDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDate.Click

        ShowCalendar()

    End Sub

    ''' <summary>
    ''' Wired to both the text box and the control Leave events, so FinalizeDate can run twice on
    ''' one focus change, re-parsing the text it just formatted.
    ''' </summary>
    Private Sub txtDate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate.Leave, MyBase.Leave

        FinalizeDate()

    End Sub

    Private Sub CalendarDropDown_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            If Not Me.DesignMode Then

                If strDateFormat = String.Empty Then strDateFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort
            End If

            ' Replaces any holder the DateSelected setter created earlier, so only the text box
            ' keeps a value assigned before Load.
            objDateSelected = New DateSelected

        Catch ex As Exception
        End Try

    End Sub

    Private Sub txtDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDate.KeyPress

        Dim blnIsDate As Boolean
        Dim blnNoDash As Boolean

        Try

            ' For +, = and -, the date moves only when the text parses and has no dash (blnNoDash
            ' is True when a dash is present), so a dashed date lets - be typed as a separator.
            ' For d and t, blnIsDate stays False, so they always set GetTodayOffSet.
            If e.KeyChar = "-"c OrElse e.KeyChar = "="c OrElse e.KeyChar = "+"c OrElse e.KeyChar = "d"c OrElse e.KeyChar = "t"c Then
                'Entry is Valid if Date is Correct, Launched from Here, and NO dash is Present
                If txtDate.Text <> String.Empty AndAlso e.KeyChar <> "d"c AndAlso e.KeyChar <> "t"c Then
                    blnIsDate = IsDate(txtDate.Text)
                    blnNoDash = (InStr(txtDate.Text, "-") <> 0)
                End If

                Select Case e.KeyChar
                    Case "+"c, "="c
                        'Add 1 Day IF Date is VALID and the LAUNCH Is Made from HERE
                        If blnIsDate AndAlso Not blnNoDash Then
                            objDateSelected.DateSelected = CDate(txtDate.Text)
                            AddDayToDate()
                            blnDateValidated = True
                        End If
                    Case "-"c
                        'Subtract 1 Day IF Date is VALID and the LAUNCH Is Made from HERE
                        If blnIsDate AndAlso Not blnNoDash Then
                            objDateSelected.DateSelected = CDate(txtDate.Text)
                            SubtractDayFromDate()
                            blnDateValidated = True
                        End If
                    Case "d"c, "t"c
                        If Not blnIsDate Then
                            objDateSelected.DateSelected = GetTodayOffSet()
                            blnDateValidated = True
                        End If
                    Case Else
                        If blnKeyUp Then
                            blnKeyUp = False
                            If blnIsDate Then
                                objDateSelected.DateSelected = CDate(txtDate.Text)
                                AddDayToDate()
                                blnDateValidated = True
                            End If
                        End If
                        If blnKeyDown Then
                            blnKeyDown = False
                            If blnIsDate Then
                                objDateSelected.DateSelected = CDate(txtDate.Text)
                                SubtractDayFromDate()
                                blnDateValidated = True
                            End If
                        End If
                End Select

                ' Handled suppresses the typed character so only the reformatted short date
                ' remains; blnDateValidated stays set for TextChanged to raise DateValidated.
                If (blnIsDate AndAlso Not blnNoDash) OrElse blnDateValidated Then
                    e.Handled = True
                    'System Accepted Date Change
                    FormatDateSelected(True)

                    txtDate.Focus()
                    'Date Has Changed
                    RaiseEvent DateChanged()

                End If

            End If

            ' Enter validates, raising DateValidated when valid; Enter is swallowed and turned
            ' into Tab only when the OS major version is below 6.
            If e.KeyChar = Chr(System.Windows.Forms.Keys.Enter) Then
                If VerifyDate() Then
                    If System.Environment.OSVersion.Version.Major < 6 Then
                        e.Handled = True
                        SendKeys.Send("{TAB}")
                    End If

                End If

            End If

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' DateChanged fires on every text change, including this control's own reformatting.
    ''' </summary>
    Private Sub txtDate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate.TextChanged

        Try

            RaiseEvent DateChanged()

            If blnDateValidated Then
                blnDateValidated = False
                RaiseEvent DateValidated()
            End If


        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub txtDate_Enter(sender As Object, e As EventArgs) Handles txtDate.Enter, MyBase.Enter

        Try

            ' For the day-suffixed format, editing starts from the plain short date. Reading
            ' DateSelected first validates and reformats the text, which this line then
            ' overwrites.
            If (DateFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay) AndAlso (Not Me.DateSelected = Nothing) Then

                txtDate.Text = Format(Me.DateSelected, TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort)
            End If

            txtDate.SelectAll()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The static counter makes the work run on alternate calls: a call at 0 sets it to 1 and
    ''' processes the key, and the next resets it to 0 and returns False without calling the base.
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
        Static intBaseEvents As Integer
        If intBaseEvents = 0 Then
            intBaseEvents = intBaseEvents + 1
            Dim key As Keys = CType(m.WParam.ToInt32(), Keys) And Keys.KeyCode
            ' Inside a grid, Tab's key code in WParam is replaced with &H27 before the base
            ' handler sees it.
            If blnParentIsGrid AndAlso key = System.Windows.Forms.Keys.Tab Then 'Supress Tabbing to next field in Grid Control, default behaviour was to go to top left column of grid, instead of next cell
                Dim wParam As Integer = &H27
                m.WParam = New System.IntPtr(wParam)
            End If

            ' Up adds and Down subtracts a day when the text parses; unlike +/-, a dash in the
            ' text does not block the change.
            If key = Keys.Up OrElse key = Keys.Down Then 'If Up/Down arrows are used to bump date

                Dim blnIsDate As Boolean

                If txtDate.Text <> String.Empty Then
                    blnIsDate = IsDate(txtDate.Text)
                End If

                If blnIsDate Then

                    objDateSelected.DateSelected = CDate(txtDate.Text)

                    If key = Keys.Up Then
                        'Add 1 Day IF Date is VALID and the LAUNCH Is Made from HERE
                        AddDayToDate()

                    Else
                        'Subtract 1 Day IF Date is VALID and the LAUNCH Is Made from HERE
                        SubtractDayFromDate()

                    End If

                    blnDateValidated = True

                End If

                ' blnDateValidated can still be True from an edit TextChanged has not consumed, so
                ' the holder's value may be redisplayed even when the text did not parse.
                If blnIsDate OrElse blnDateValidated Then
                    'System Accepted Date Change
                    FormatDateSelected(True)

                    txtDate.Focus()
                    'Date Has Changed
                    RaiseEvent DateChanged()
                End If
            End If

            ' The test also holds for an empty text box, where text and selection are both empty;
            ' the value is cleared and DateValidated is raised at once.
            If key = Keys.Delete OrElse key = Keys.Back Then
                If txtDate.Text = txtDate.SelectedText Then
                    txtDate.Text = String.Empty
                    objDateSelected.DateSelected = Nothing
                    RaiseEvent DateValidated()
                End If
            End If

            Return MyBase.ProcessKeyPreview(m)

        Else
            intBaseEvents = 0
        End If

    End Function

    Private Sub CalendarDropDown_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.BackColorChanged
        ' Setting Me.BackColor raises this event again, and the static flag makes that nested call
        ' do nothing. The chosen colour moves to the text box while the control returns to
        ' SystemColors.Control.
        Static blnUserControlEvents As Boolean
        If Not blnUserControlEvents Then
            blnUserControlEvents = True
            txtDate.BackColor = Me.BackColor
            Me.BackColor = System.Drawing.SystemColors.Control
            blnUserControlEvents = False
        End If

    End Sub

    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Tab Then
            If txtDate.Text <> String.Empty Then
                ' Tab over text that fails VerifyDate is consumed by returning True, so focus
                ' stays here after the message; valid text raises DateValidated and Tab moves on.
                If Not VerifyDate(False) Then Return True
            End If
        End If
        Return MyBase.ProcessDialogKey(keyData)
    End Function

#End Region

#Region "Functions"
    ''' <summary>
    ''' Exceptions are swallowed, so a step past DateTime's range leaves the value unchanged.
    ''' </summary>
    Private Sub AddDayToDate()

        Try

            objDateSelected.DateSelected = DateAdd(Microsoft.VisualBasic.DateInterval.Day, 1.0R, objDateSelected.DateSelected)

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Returns an Object: Nothing when no date is selected or the date equals the literal in the
    ''' test, otherwise the date formatted with DateFormat.
    ''' </summary>
    Public Function CheckValueSelected()

        If Me.DateSelected = Nothing OrElse Me.DateSelected = #1/2/1900# Then
            CheckValueSelected = Nothing
        Else
            CheckValueSelected = Format(Me.DateSelected, DateFormat)
        End If

    End Function

    Public Sub ShowCalendar()

        Dim objCalendar As New frmCalendar

        Try

            'Finalize Date
            FinalizeDate()

            objCalendar.HolidayBuildingID = intBuildingID
            ' An empty value opens the calendar at GetTodayOffSet.
            If objDateSelected.DateSelected = Nothing Then objDateSelected.DateSelected = TELLERA.Common.Functions.GetTodayOffSet()

            'Launch Calendar
            Dim ptLocation As Point = Me.PointToScreen(New Point(btnDate.Left, btnDate.Top))
            ' The offsets give the button's bottom-right corner on screen: its top-left is
            ' converted to screen coordinates, then its width and height are added.
            objCalendar.LeftOffset = ptLocation.X + btnDate.Width
            objCalendar.TopOffset = ptLocation.Y + btnDate.Height

            Dim dlgResult As DialogResult = objCalendar.ShowDialog(Me.ParentForm)

            ' The method exits without events only when the dialog was not confirmed and the text
            ' fails validation; a cancelled dialog over valid text still reformats and raises both
            ' events.
            If dlgResult <> System.Windows.Forms.DialogResult.OK AndAlso Not VerifyDate(True) Then
                txtDate.Focus()
                Exit Sub
            End If

            objCalendar.Dispose()
            objCalendar = Nothing

            FormatDateSelected(True)

            txtDate.Focus()
            'Date Has Changed
            RaiseEvent DateChanged()
            RaiseEvent DateValidated()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            objCalendar = Nothing

        End Try

    End Sub

    Private Sub SubtractDayFromDate()

        Try

            objDateSelected.DateSelected = DateAdd(Microsoft.VisualBasic.DateInterval.Day, -1.0R, objDateSelected.DateSelected)

        Catch
        End Try

    End Sub

    Private Sub FormatDateSelected()

        FormatDateSelected(False)

    End Sub

    ''' <summary>
    ''' True picks the user's FormatDateShort, False the control's DateFormat. Selecting all the
    ''' text lets the next keystroke replace it, and formatting errors are swallowed, leaving the
    ''' old text.
    ''' </summary>
    Private Sub FormatDateSelected(ByVal blnShortDate As Boolean)

        Try

            If blnShortDate Then
                txtDate.Text = Format(objDateSelected.DateSelected, TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort)
            Else
                txtDate.Text = Format(objDateSelected.DateSelected, strDateFormat)
            End If

            txtDate.SelectAll()

        Catch

        End Try

    End Sub

    Private Function VerifyDate() As Boolean

        Return VerifyDate(False)

    End Function
    ''' <summary>
    ''' Returns True only for text that parses with a year of 1900 or later; empty text clears the
    ''' holder and returns False without a message. blnNoEvent suppresses DateValidated on success.
    ''' Finally restores the parent's cursor on every path.
    ''' </summary>
    Private Function VerifyDate(ByVal blnNoEvent As Boolean) As Boolean

        Try

            If txtDate.Text = String.Empty Then
                txtDate.Text = String.Empty
                objDateSelected.DateSelected = Nothing
                Exit Function
            End If

            If Not Me.ParentForm Is Nothing Then
                Me.ParentForm.Cursor = Cursors.WaitCursor
            End If

            Dim strDate As String = txtDate.Text

            'GET Right Numeric Part Of String:
            If Not TELLERAUser Is Nothing Then
                If DateFormat = TELLERAUser.FormatDateShortPlusDay Then


                    If Not IsNumeric(Microsoft.VisualBasic.Right(strDate, 1)) Then

                        Do Until strDate = String.Empty OrElse IsNumeric(Microsoft.VisualBasic.Right(strDate, 1))
                            strDate = strDate.Remove(strDate.Length - 1)
                        Loop

                    End If

                End If
            End If

            If Not IsDate(strDate) Then
                'Invalid Date
                If txtDate.Text.Length <> 0 Then
                    MessageBox.Show("'" & strDate & "' is not a valid date.", _
                        "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    txtDate.Text = String.Empty
                    objDateSelected.DateSelected = Nothing
                    ' Processes pending messages before handing focus back to this control through
                    ' the parent form's ActiveControl.
                    Application.DoEvents()

                    If Not Me.ParentForm Is Nothing Then
                        Me.ParentForm.ActiveControl = Me
                    End If
                End If

            ElseIf CDate(strDate).Year < 1900 Then
                'Invalid Date
                MessageBox.Show("'" & strDate & "' is not a valid date.", _
                           "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)

                txtDate.Text = String.Empty
                objDateSelected.DateSelected = Nothing
                Application.DoEvents()

                If Not Me.ParentForm Is Nothing Then
                    Me.ParentForm.ActiveControl = Me
                End If

            Else
                If Not blnNoEvent Then
                    RaiseEvent DateValidated()
                End If
                VerifyDate = True
            End If


        Catch
        Finally

            If Not Me.ParentForm Is Nothing Then
                Me.ParentForm.Cursor = Cursors.Default
            End If

        End Try

    End Function

    ''' <summary>
    ''' Validates with DateValidated raised, then stores the trimmed text in the holder and
    ''' redisplays it in DateFormat. Invalid text is left cleared by VerifyDate.
    ''' </summary>
    Friend Sub FinalizeDate()

        Try

            If VerifyDate() Then

                Dim strDate As String = txtDate.Text

                'GET Right Numeric Part Of String:
                If Not TELLERAUser Is Nothing Then
                    If DateFormat = TELLERAUser.FormatDateShortPlusDay Then


                        If Not IsNumeric(Microsoft.VisualBasic.Right(strDate, 1)) Then

                            Do Until strDate = String.Empty OrElse IsNumeric(Microsoft.VisualBasic.Right(strDate, 1))
                                strDate = strDate.Remove(strDate.Length - 1)
                            Loop

                        End If

                    End If
                End If

                ' The string is converted implicitly to the holder's date.
                objDateSelected.DateSelected = strDate
                FormatDateSelected()
            End If
        Catch
        End Try
    End Sub

#End Region

End Class
