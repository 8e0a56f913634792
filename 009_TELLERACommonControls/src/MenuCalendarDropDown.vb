' A user control that shows a date as label text and lets the user change it from a dropdown
' calendar (calDate) or by typing in txtDate, which appears while editing. The chosen date is held
' in dteDateSelected. lblText shows it with DateFormat, and txtDate shows it with the user's short
' date format. Typed text is passed to calDate when the box loses focus. calDate's DateValidated
' handler copies the calendar's date back, refreshes both displays and raises Updated. Load fills
' in DateFormat from TELLERAUser when none was set.
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Kernel
Imports TELLERA.Common.Globals

<ToolboxBitmap("C:\dev\TELLERA .NET\TELLERA.ico")> _
Public Class MenuCalendarDropDown

#Region "Class Level Variables"
    Private dteDateSelected As Date
    Private strDateFormat As String
#End Region

    Public Event Updated()

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Public Properties"
    Public Property DateFormat() As String
        Get
            Return strDateFormat
        End Get
        Set(ByVal Value As String)
            strDateFormat = Value
        End Set
    End Property
    Public Property DateSelected() As Date
        Get
            Return dteDateSelected
        End Get
        Set(ByVal Value As Date)
            dteDateSelected = Value
            ' MinValue means no date: the label is blanked but txtDate keeps its old text. Any
            ' other value goes through Common.Functions.DateOnly before it is shown in both
            ' controls.
            If dteDateSelected = DateTime.MinValue Then
                calDate.DateSelected = DateTime.MinValue
                lblText.Text = String.Empty
            Else
                dteDateSelected = Common.Functions.DateOnly(dteDateSelected)
                calDate.DateSelected = dteDateSelected
                lblText.Text = Format(dteDateSelected, strDateFormat)
                txtDate.Text = Format(dteDateSelected, TELLERAUser.FormatDateShort)
            End If
        End Set
    End Property
    Public Property BuildingID() As Integer
        Get
            Return calDate.BuildingID
        End Get
        Set(ByVal Value As Integer)
            calDate.BuildingID = Value
        End Set
    End Property
#End Region

#Region " Region Lightening "
    Private Sub lblText_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblText.MouseEnter, lblBackGround.MouseEnter, lblDropDown.MouseEnter
        ' The control lights up only on a standalone form or on the active MDI child, so hovering
        ' over it on an inactive MDI child does nothing.
        If Me.ParentForm.MdiParent Is Nothing OrElse Me.ParentForm Is Me.ParentForm.MdiParent.ActiveMdiChild Then
            lblBackGround.BackColor = SystemColors.Highlight
            lblDropDown.BackColor = SystemColors.Highlight
        End If
    End Sub
    Private Sub lblText_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblText.MouseLeave, lblBackGround.MouseLeave, lblDropDown.MouseLeave
        lblBackGround.BackColor = SystemColors.Control
        lblDropDown.BackColor = SystemColors.Control
    End Sub
#End Region

#Region "Editing"
    ''' <summary>
    ''' Any open text edit is hidden before the calendar is shown, so only one editor is visible at
    ''' a time.
    ''' </summary>
    Private Sub lblDropDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDropDown.MouseDown, lblBackGround.MouseDown
        txtDate.Visible = False
        lblBackGround.BackColor = SystemColors.Highlight
        lblDropDown.BackColor = SystemColors.Highlight
        calDate.ShowCalendar()
    End Sub
    Private Sub lblText_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblText.MouseUp
        EditDate()
    End Sub
    ''' <summary>
    ''' Both displays are refreshed from the calendar's date, and the editing look is reset, before
    ''' Updated is raised. Handlers of Updated therefore read a DateSelected that matches what is
    ''' shown.
    ''' </summary>
    Private Sub calDate_DateValidated() Handles calDate.DateValidated
        dteDateSelected = calDate.DateSelected
        lblText.Text = Format(dteDateSelected, strDateFormat)
        txtDate.Text = Format(dteDateSelected, TELLERAUser.FormatDateShort)
        txtDate.Visible = False
        lblBackGround.BackColor = SystemColors.Control
        lblDropDown.BackColor = SystemColors.Control
        RaiseEvent Updated()
    End Sub
    Private Sub MenuCalendarDropDown_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetFormat()
    End Sub
#End Region

#Region "Keyboard"
    Private Sub txtDate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate.Leave
        Me.Cursor = Cursors.WaitCursor
        ' Leaving the box empty commits today's date from GetTodayOffSet instead of clearing the
        ' value.
        If txtDate.Text = String.Empty Then
            txtDate.Text = CStr(Common.Functions.GetTodayOffSet()) 'To be nice, set it to today
        End If
        ' A valid date is not stored here; it is handed to calDate as ProposedValue and finalized
        ' there. Invalid text is reported, and the display reverts to calDate.DateSelected, with
        ' Updated still raised.
        If IsDate(txtDate.Text) Then  'It's a valid date
            calDate.ProposedValue = txtDate.Text
            calDate.FinalizeDate()
        Else
            MessageBox.Show("'" & txtDate.Text & "' is not a valid date.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
            dteDateSelected = calDate.DateSelected
            lblText.Text = Format(dteDateSelected, strDateFormat)
            txtDate.Text = Format(dteDateSelected, TELLERAUser.FormatDateShort)
            txtDate.Visible = False
            lblBackGround.BackColor = SystemColors.Control
            lblDropDown.BackColor = SystemColors.Control
            RaiseEvent Updated()
        End If
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub txtDate_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDate.KeyUp
        'Handle the enter key like a tab key
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub txtDate_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDate.KeyPress
        'Need to handle incrementing the date here
        If e.KeyChar = "-"c OrElse e.KeyChar = "="c OrElse e.KeyChar = "+"c OrElse e.KeyChar = "d"c OrElse e.KeyChar = "t"c Then
            Dim blnIsDate As Boolean
            ' blnIsDate is worked out only for '+', '=' and '-' on non-empty text. For 'd' and 't'
            ' it stays False, so those keys always replace the text with today's date. When a key
            ' changes nothing, e.Handled stays False and the character is typed normally.
            If txtDate.Text <> String.Empty AndAlso e.KeyChar <> "d"c AndAlso e.KeyChar <> "t"c Then
                blnIsDate = IsDate(txtDate.Text)
            End If
            Select Case e.KeyChar
                Case "+"c, "="c
                    If blnIsDate Then
                        ' The step starts from the stored dteDateSelected, not from the typed
                        ' text. So '+' pressed after typing some other valid date moves on from
                        ' the previous value.
                        dteDateSelected = DateAdd(DateInterval.Day, 1, dteDateSelected)
                        txtDate.Text = Format(dteDateSelected, TELLERAUser.FormatDateShort)
                        txtDate.SelectAll()
                        e.Handled = True
                    End If
                Case "-"c
                    ' The MinValue check keeps DateAdd from stepping below the earliest date
                    ' DateTime can hold.
                    If blnIsDate AndAlso dteDateSelected > DateTime.MinValue Then
                        dteDateSelected = DateAdd(DateInterval.Day, -1, dteDateSelected)
                        txtDate.Text = Format(dteDateSelected, TELLERAUser.FormatDateShort)
                        txtDate.SelectAll()
                        e.Handled = True
                    End If
                Case "d"c, "t"c
                    If blnIsDate = False Then
                        dteDateSelected = Common.Functions.GetTodayOffSet()
                        txtDate.Text = Format(dteDateSelected, TELLERAUser.FormatDateShort)
                        txtDate.SelectAll()
                        e.Handled = True
                    End If
            End Select
        End If
    End Sub
#End Region

#Region "Methods"
    ''' <summary>
    ''' Also called from lblText's MouseUp. Selecting all the text lets the user overtype the whole
    ''' date.
    ''' </summary>
    Public Sub EditDate()
        lblBackGround.BackColor = SystemColors.Highlight
        lblDropDown.BackColor = SystemColors.Highlight
        txtDate.Visible = True
        txtDate.Focus()
        txtDate.SelectAll()
    End Sub
    Private Sub SetFormat()
        ' A format set through DateFormat before Load is kept. An unset format (Nothing) counts as
        ' empty in VB string comparison, so it is replaced as well.
        If Not TELLERAUser Is Nothing AndAlso strDateFormat = String.Empty Then
            strDateFormat = TELLERAUser.FormatDateShort
        End If
    End Sub
#End Region

End Class
