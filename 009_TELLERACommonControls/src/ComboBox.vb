' Wraps a Windows Forms combo box so that typed text autocompletes to the first matching item, an
' empty choice reads back as Constants.EMSIDNothing, and the class's own SelectionChangeCommitted
' and SelectedValueValidated events fire later from tmrUpdated. Key, leave and commit handlers
' update the shared flags and call EnableUpdateTimer, which stores the event kind and arguments
' that tmrUpdated_Tick uses to record LastSelectedValue and raise one of the two events. tmrSelect
' is restarted on Enter, on visibility or size changes and after message 15; its tick fixes the
' highlighted text or clears the selection. PreventDropDown blocks the drop-down by withholding
' two mouse messages and F4.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports wf = System.Windows.Forms
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Functions

<ToolboxBitmap("C:\dev\TELLERA .NET\TELLERA.ico")> _
Partial Public Class ComboBox

#Region "Windows Form Designer generated code "
    ''' <summary>
    ''' Chains to the parameterless constructor first, so InitializeComponent has run before the
    ''' control is added to the container.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

    End Sub
#End Region

#Region "Variables"

    ''' <summary>
    ''' When True the control counts as having no selection: CheckValueSelected returns
    ''' EMSIDNothing, and TextChanged and tmrSelect clear the text. Typing keys, a prefix match in
    ''' SelectText and a committed selection reset it.
    ''' </summary>
    Dim blnSelectNothing As Boolean
    Dim blnInitialValueIsNothing As Boolean
    ''' <summary>
    ''' Tells tmrUpdated_Tick which event to raise: True for SelectionChangeCommitted, False for
    ''' SelectedValueValidated.
    ''' </summary>
    Dim blnUpdateCommited As Boolean
    ''' <summary>
    ''' Set when a text key is released; while True, tmrSelect_Tick leaves the caret and highlight
    ''' as the user left them.
    ''' </summary>
    Dim blnKeyPressed As Boolean
    Dim blnNoDropDown As Boolean
#End Region

#Region "Events and Related Variables"

    Public Event SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event SelectedValueValidated(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Arguments handed from EnableUpdateTimer to the deferred event raised in tmrUpdated_Tick.
    ''' </summary>
    Dim eUpdate As EventArgs
    ''' <summary>
    ''' Captured on Enter and on each tmrUpdated tick through the shadowed SelectedValue, so it
    ''' holds EMSIDNothing when nothing was chosen.
    ''' </summary>
    Dim objSelectedValue As Object
    Public Event NoDropDown()

#End Region

#Region "Properties"

    ''' <summary>
    ''' Setting it also sets SelectNothingFlag, so the control starts empty, and Leave turns the
    ''' flag back on whenever the text is left empty.
    ''' </summary>
    Public Property InitialValueIsNothing() As Boolean
        Get
            Return blnInitialValueIsNothing
        End Get
        Set(ByVal Value As Boolean)
            blnInitialValueIsNothing = Value
            blnSelectNothing = Value
        End Set
    End Property

    Public Property SelectNothingFlag() As Boolean
        Get
            Return blnSelectNothing
        End Get
        Set(ByVal Value As Boolean)
            blnSelectNothing = Value
        End Set
    End Property

    Public ReadOnly Property LastSelectedValue() As Object
        Get
            Return objSelectedValue
        End Get
    End Property

    Public Property PreventDropDown() As Boolean
        Get
            Return (blnNoDropDown)
        End Get
        Set(ByVal value As Boolean)
            blnNoDropDown = value
        End Set
    End Property

    ''' <summary>
    ''' Reads go through CheckValueSelected. Writes are ignored in design mode or when the list is
    ''' empty: no items and no data source, or a bound DataView with zero rows.
    ''' </summary>
    Public Shadows Property SelectedValue() As Object
        Get
            Return CheckValueSelected()
        End Get
        Set(ByVal Value As Object)
            If Not Me.DesignMode Then
                If Me.Items.Count = 0 AndAlso Me.DataSource Is Nothing Then
                    Exit Property
                End If

                If Me.DataSource IsNot Nothing Then
                    Dim dv As DataView = DirectCast(Me.DataSource, DataView)
                    If dv.Count = 0 Then
                        Exit Property
                    End If
                End If

                ' An enum value goes on as its Integer, the type of the list's ID column (Mono's list
                ' matches a value with Equals; Windows converts it first).
                MyBase.SelectedValue = If(TypeOf Value Is [Enum], CInt(Value), Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Writing to an empty list forces -1 instead of the requested index.
    ''' </summary>
    Public Shadows Property SelectedIndex() As Integer
        Get
            Return MyBase.SelectedIndex
        End Get
        Set(ByVal Value As Integer)
            If Not Me.DesignMode Then
                If (Me.Items.Count = 0 AndAlso Me.DataSource Is Nothing) OrElse _
                  (Me.DataSource IsNot Nothing AndAlso DirectCast(Me.DataSource, DataView).Count = 0) Then
                    MyBase.SelectedIndex = -1
                Else
                    MyBase.SelectedIndex = Value
                End If
            End If
        End Set
    End Property
#End Region

#Region "Change Selection"

    ''' <summary>
    ''' Reconciles the typed text with the list when focus leaves. Text with no exact match gives
    ''' index -1, and the text is then cleared.
    ''' </summary>
    Private Sub ComboBox_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Leave
        Try
            If Me.DesignMode Then Exit Sub

            blnKeyPressed = False

            ' An item whose text already matches stays selected, so of two items with the same
            ' text the one picked is kept.
            Dim i As Integer = Me.FindStringExact(Me.Text)
            ' Example: the text is "abc", item 2 matches exactly, and the selected item 5 shows
            ' "ABC". The case-insensitive compare finds them equal, so item 5 stays selected.
            If i <> Me.SelectedIndex AndAlso String.Compare(Me.Text, Me.GetItemText(Me.SelectedItem), True) <> 0 Then
                Me.SelectedIndex = i
            End If

            If Me.SelectedIndex = -1 Then Me.Text = String.Empty

            If Me.Text = String.Empty AndAlso blnInitialValueIsNothing Then
                blnSelectNothing = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ComboBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        Static dateOfLastKeyUp As Date
        Dim strTypedText As String

        Try
            If Me.DesignMode OrElse (Not Me.Created) OrElse (Not Me.Visible) Then Exit Sub

            ' Ignores key-ups less than one second after the last Ctrl or Alt key-up recorded
            ' below, measured against GetNowOffSet.
            If DateDiff(DateInterval.Second, dateOfLastKeyUp, GetNowOffSet()) < 1 Then
                Exit Sub
            End If

            If e.Control OrElse e.Alt OrElse e.KeyCode = wf.Keys.ControlKey OrElse e.KeyCode = wf.Keys.Alt Then
                dateOfLastKeyUp = Date.Now
                Exit Sub
            End If
            Select Case e.KeyCode
                Case wf.Keys.Alt, wf.Keys.ControlKey, wf.Keys.ShiftKey, _
                  wf.Keys.Pause, wf.Keys.Capital, wf.Keys.Escape, _
                  wf.Keys.Home, wf.Keys.End, wf.Keys.PageDown, wf.Keys.PageUp, wf.Keys.Menu, wf.Keys.ControlKey, wf.Keys.Down, wf.Keys.Up, wf.Keys.Left, wf.Keys.Right, _
                  wf.Keys.Menu, wf.Keys.LWin, wf.Keys.RWin, wf.Keys.Tab, wf.Keys.NumLock, wf.Keys.PrintScreen, wf.Keys.Scroll, _
                  wf.Keys.F1, wf.Keys.F2, wf.Keys.F3, wf.Keys.F4, wf.Keys.F5, wf.Keys.F6, wf.Keys.F7, wf.Keys.F8, wf.Keys.F9, wf.Keys.F10, wf.Keys.F11, wf.Keys.F12
                    Exit Sub
                ' Deleting does not autocomplete. It only queues a SelectedValueValidated event.
                Case wf.Keys.Delete, wf.Keys.Back
                    EnableUpdateTimer(False, New EventArgs)
                Case Else
                    blnKeyPressed = True

                    strTypedText = Me.Text

                    ' Except for Enter, only the text before the highlight counts as typed.
                    ' Example: "ca" was completed to "cat" with "t" highlighted, SelectionStart is
                    ' 2, so "ca" is matched again.
                    If Not e.KeyCode = wf.Keys.Enter Then
                        If Not Me.SelectedText = String.Empty Then
                            strTypedText = Mid(strTypedText, 1, Me.SelectionStart)
                        End If
                    End If
                    Me.SelectText(strTypedText, (e.KeyCode = wf.Keys.Enter))
            End Select
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any key outside the navigation, modifier and function keys closes the list and clears the
    ''' select-nothing flag, so TextChanged does not wipe what is typed.
    ''' </summary>
    Private Sub ComboBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If Me.DesignMode Then Exit Sub

            Select Case e.KeyCode
                Case wf.Keys.Alt, wf.Keys.Capital, wf.Keys.ShiftKey, wf.Keys.LWin, wf.Keys.RWin, wf.Keys.Tab, wf.Keys.NumLock, wf.Keys.Scroll, _
                  wf.Keys.Prior, wf.Keys.Next, wf.Keys.End, wf.Keys.Home, wf.Keys.Left, wf.Keys.Up, wf.Keys.Right, wf.Keys.Down, wf.Keys.Escape, wf.Keys.PrintScreen, _
                  wf.Keys.F1, wf.Keys.F2, wf.Keys.F3, wf.Keys.F4, wf.Keys.F5, wf.Keys.F6, wf.Keys.F7, wf.Keys.F8, wf.Keys.F9, wf.Keys.F10, wf.Keys.F11, wf.Keys.F12, wf.Keys.Pause, wf.Keys.Menu
                Case Else
                    blnSelectNothing = False
                    Me.DroppedDown = False
            End Select
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Public Sub SelectText()
        SelectText(Me.Text, False)
    End Sub

    ''' <summary>
    ''' FindString does a case-insensitive prefix search. Example: typed "ca" with item "Cat" gives
    ''' strApp "t" and text "cat", and highlights "t" so the next keystroke replaces it.
    ''' </summary>
    Public Sub SelectText(ByVal strTypedText As String, ByVal blnReturnKey As Boolean)
        Try
            ' A literal "Enter" passed in is replaced by the current text.
            If strTypedText = "Enter" Then strTypedText = Me.Text

            Dim i As Integer
            Dim objItem As Object
            Dim strApp As String
            i = Me.FindString(strTypedText)
            If i >= 0 Then
                objItem = Me.Items(i)
                strApp = Me.GetItemText(objItem).Substring(strTypedText.Length)
                Me.Text = strTypedText & strApp
                Me.Select(strTypedText.Length, strApp.Length)
                Me.SelectedItem = objItem
                blnSelectNothing = False
                EnableUpdateTimer(False, New EventArgs)
            End If

            ' On OS major versions below 6, Enter commits and tabs to the next control. Because
            ' this second EnableUpdateTimer call comes after the one above, the committed event
            ' wins.
            If blnReturnKey Then
                ' When on the task switcher win7-->, gets the wrong text
                If Environment.OSVersion.Version.Major < 6 Then
                    'This block is important since it maintains the original behavior on older versions of windows.
                    blnSelectNothing = False
                    EnableUpdateTimer(True, New EventArgs)
                    Me.DroppedDown = False
                    wf.SendKeys.Send("{TAB}")
                Else
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Records the value on entry and schedules the highlight fix-up.
    ''' </summary>
    Private Sub ComboBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        Try
            If Me.DesignMode Then Exit Sub

            objSelectedValue = Me.SelectedValue

            blnKeyPressed = False

            tmrSelect.Enabled = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Also handles SizeChanged, since resizing can change how the text is drawn and highlighted.
    ''' </summary>
    Private Sub ComboBox_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged, MyBase.SizeChanged
        If Not Me.DesignMode Then
            blnKeyPressed = False

            tmrSelect.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Handles the base event. The class's own SelectionChangeCommitted is raised later from
    ''' tmrUpdated_Tick with these same arguments.
    ''' </summary>
    Private Sub ComboBox_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SelectionChangeCommitted
        If Not Me.DesignMode Then
            blnKeyPressed = False
            blnSelectNothing = False

            EnableUpdateTimer(True, e)
        End If
    End Sub

    ''' <summary>
    ''' Calls made before the timer ticks overwrite the flag and arguments, so one event is raised
    ''' for the last call.
    ''' </summary>
    Private Sub EnableUpdateTimer(ByVal blnCommitted As Boolean, ByVal e As System.EventArgs)
        blnUpdateCommited = blnCommitted
        eUpdate = e
        tmrUpdated.Enabled = True
    End Sub

    ' This is to enable to largets string selection to take place 
    Private Sub ComboBox_DisplayMemberChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DisplayMemberChanged
        Try
            If Me.DesignMode OrElse Me.DataSource Is Nothing OrElse Me.DisplayMember = String.Empty Then Exit Sub

            Dim objDataView As DataView = DirectCast(Me.DataSource, DataView)

            Dim comboBoxItem As String = String.Empty
            Dim gr As Drawing.Graphics = Me.CreateGraphics
            Dim size As Single

            ' Widens DropDownWidth to the widest display text plus 20 and never shrinks it.
            ' Example: the widest row measures 180.4 against a width of 121, so the width becomes
            ' 200.
            If objDataView IsNot Nothing Then
                For Each dr As DataRowView In objDataView
                    comboBoxItem = Convert.ToString(dr.Item(Me.DisplayMember))

                    size = gr.MeasureString(comboBoxItem, Me.Font).Width

                    If size > Me.DropDownWidth Then Me.DropDownWidth = CInt(size + 20.0F)
                Next
            End If

            gr.Dispose()
            gr = Nothing

            objDataView = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ComboBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.TextChanged
        Try
            If Me.DesignMode OrElse Not Visible Then Exit Sub

            ' Guards against re-entry, because SelectNothing sets Text, which raises TextChanged
            ' again.
            Static textBeingProcessed As Boolean
            If Not textBeingProcessed Then
                textBeingProcessed = True
                If blnSelectNothing Then SelectNothing()
                textBeingProcessed = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region "Timers"
    Private Sub tmrSelect_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSelect.Tick
        Try
            ' Runs once per enable. The tick turns the timer off before doing anything else.
            tmrSelect.Enabled = False
            If Not Me.DesignMode AndAlso Not (Me Is Nothing) AndAlso Me.Visible Then
                If blnSelectNothing Then SelectNothing() : Exit Sub

                ' Unfocused: collapse the highlight. Typed, empty text or OS major version 6 and
                ' above: leave it. Inside a DataGrid: select all. Otherwise put the caret at the
                ' end and send Shift+Home to highlight the whole text, falling back to SendWait if
                ' Send throws.
                If Not Focused Then
                    Me.Select(0, 0)
                ElseIf blnKeyPressed OrElse Text = String.Empty OrElse Environment.OSVersion.Version.Major >= 6 Then
                    Exit Sub
                ElseIf TypeOf Parent Is DataGrid Then
                    SelectAll()
                Else
                    Me.Select(Text.Length, 0)
                    Try
                        wf.SendKeys.Send("+{Home}")
                    Catch ex As Exception
                        wf.SendKeys.SendWait("+{Home}")
                    End Try
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub WndProc(ByRef m As Message)
        Try
            If Me.DesignMode Then
                MyBase.WndProc(m)

                Exit Sub
            End If

            ' With PreventDropDown on, messages &H201 and &H203 never reach the base control, and
            ' NoDropDown is raised instead.
            If blnNoDropDown Then
                If m.Msg = &H201 OrElse m.Msg = &H203 Then
                    RaiseEvent NoDropDown()
                    Exit Sub
                End If
            End If

            MyBase.WndProc(m)

            ' Restarts tmrSelect after message 15 has been processed by the base control.
            If m.Msg = 15 Then tmrSelect.Enabled = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub tmrUpdated_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrUpdated.Tick
        ' One-shot: the tick turns the timer off before it runs, so queued requests produce a
        ' single event.
        tmrUpdated.Enabled = False

        If Not Me.DesignMode Then
            If blnUpdateCommited Then
                blnKeyPressed = False

                ' Mainly For PivotTables, but I think it's good to implement if not on pivot tables
                If Not Text = String.Empty AndAlso Environment.OSVersion.Version.Major < 6 Then
                    If TypeOf Parent Is DataGrid Then
                        SelectAll()
                    Else
                        Me.Select(Text.Length, 0)
                        Try
                            wf.SendKeys.Send("+{Home}")
                        Catch ex As Exception
                            wf.SendKeys.SendWait("+{Home}")
                        End Try
                    End If
                End If

                ' Me.SelectedValue binds to the shadowed property, so LastSelectedValue is
                ' EMSIDNothing when nothing is selected.
                objSelectedValue = Me.SelectedValue

                RaiseEvent SelectionChangeCommitted(Me, eUpdate)
            Else
                objSelectedValue = Me.SelectedValue

                RaiseEvent SelectedValueValidated(Me, eUpdate)
            End If
        End If
    End Sub
#End Region

#Region "Drop Down"

    Private Sub ComboBox_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DropDown
        Try
            If Me.DesignMode Then Exit Sub

            ' Opening the list resets the typed state. Below OS major version 6, it applies the
            ' same highlighting as tmrSelect_Tick.
            blnKeyPressed = False

            ' Mainly For PivotTables, but I think it's good to implement if not on pivot tables
            If Not Text = String.Empty AndAlso Environment.OSVersion.Version.Major < 6 Then
                If TypeOf Parent Is DataGrid Then
                    SelectAll()
                Else
                    Me.Select(Text.Length, 0)
                    Try
                        wf.SendKeys.Send("+{Home}")
                    Catch ex As Exception
                        wf.SendKeys.SendWait("+{Home}")
                    End Try
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            ' Blocks the F4 shortcut. WndProc blocks the mouse route, so neither can open the
            ' list.
            If blnNoDropDown AndAlso e.KeyCode = wf.Keys.F4 Then
                e.Handled = True
            Else
                MyBase.OnKeyDown(e)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region "Other Procedures and Functions"
    Public Function CheckValueSelected() As Object
        ' Returns EMSIDNothing for empty text, no selected index or item, or a set select-nothing
        ' flag. Only otherwise is the base SelectedValue returned.
        If Me.Text = String.Empty OrElse Me.Text.Length = 0 OrElse Me.SelectedIndex = -1 OrElse SelectNothingFlag OrElse Me.SelectedItem Is Nothing Then
            Return Constants.EMSIDNothing
        Else
            Return MyBase.SelectedValue
        End If
    End Function

    Public Sub SelectNothing()
        ' The flag is set before the text is cleared, so the TextChanged handler raised by
        ' clearing the text sees the empty state.
        blnSelectNothing = True
        Me.SelectedIndex = -1
        If Me.Text <> Nothing OrElse Me.Text <> String.Empty Then
            Me.Text = String.Empty
        End If
    End Sub
#End Region
End Class
