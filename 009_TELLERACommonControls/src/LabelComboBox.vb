''' <summary>
''' Shows a combo box selection as a label: the label holds the chosen text, shortened to fit its
''' width, and clicking it opens the list and shows a text box where a custom caption can be typed.
''' lblText holds the visible state, cboMenu holds the items and the selection, txtText is the edit
''' box, and lblTextHidden is given text only so that its width can be read as a measure of that
''' text. Committing a list choice or leaving the edit box runs one handler, which picks the text,
''' fits it, appends a colon, resizes the label through SetTextSize and raises Updated. The event
''' handlers skip their work at design time.
''' </summary>
<System.Drawing.ToolboxBitmapAttribute("C:\dev\TELLERA .NET\TELLERA.ico")> _
Public Class LabelComboBox
    Inherits System.Windows.Forms.UserControl

#Region " Declarations "
    ''' <summary>
    ''' Raised at the end of the commit handler, whether a list choice was made or the edit box was
    ''' left, and also by RaiseUpdateEvent.
    ''' </summary>
    Public Event Updated()
#End Region

#Region " Setup "
    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
#End Region

#Region " Properties "

    Public Property DataSource() As DataView
        Get
            Return Me.cboMenu.DataSource
        End Get
        Set(ByVal value As DataView)
            Me.cboMenu.DataSource = value
        End Set
    End Property

    Public Property ValueMember() As String
        Get
            Return Me.cboMenu.ValueMember
        End Get
        Set(ByVal Value As String)
            ' Changing ValueMember can change the combo text, so the label is refitted. Each pass
            ' drops two characters until the measured width is below the label width. For example,
            ' with a 100 px label and 120 px of text, characters go in pairs until the text
            ' measures under 100. Unlike the commit handler, this path adds no colon.
            Dim grfLabel As Graphics
            Dim strDisplayText As String

            Me.cboMenu.ValueMember = Value

            'Adjust the Display Value
            grfLabel = Me.CreateGraphics

            strDisplayText = Me.cboMenu.Text
            Do While grfLabel.MeasureString(strDisplayText, Me.lblText.Font).Width >= Me.lblText.Width
                strDisplayText = strDisplayText.Substring(0, strDisplayText.Length - 2)
            Loop

            grfLabel.Dispose()
            grfLabel = Nothing

            Me.lblText.Text = strDisplayText
        End Set
    End Property

    Public Property LabelText() As String
        Get
            ' Colons are trimmed from both ends, so a label reading "Name:" returns "Name",
            ' matching the colon the setter adds.
            Return Me.lblText.Text.Trim(Microsoft.VisualBasic.ChrW(58))
        End Get
        Set(ByVal Value As String)
            If Not Value.EndsWith(":"c) Then
                Value = Value + ":"
            End If
            Me.lblText.Text = Value
        End Set
    End Property

    Public Property DisplayMember() As String
        Get
            Return Me.cboMenu.DisplayMember
        End Get
        Set(ByVal Value As String)
            ' Refits the label the same way ValueMember does, then widens the drop-down list to
            ' fit the longest display value.
            Dim grfLabel As Graphics
            Dim strDisplayText As String

            Me.cboMenu.DisplayMember = Value

            'Adjust the Display Value
            grfLabel = Me.CreateGraphics

            strDisplayText = Me.cboMenu.Text
            Do While grfLabel.MeasureString(strDisplayText, Me.lblText.Font).Width >= Me.lblText.Width
                strDisplayText = strDisplayText.Substring(0, strDisplayText.Length - 2)
            Loop

            grfLabel.Dispose()
            grfLabel = Nothing

            Me.lblText.Text = strDisplayText

            ' SetDropDownListSize walks the rows of DataSource, so it is skipped when there is no
            ' view or the view is empty.
            If Me.DataSource IsNot Nothing AndAlso Me.DataSource.Count <> 0 Then
                SetDropDownListSize()
            End If
        End Set
    End Property

    Public Property SelectedValue() As Object
        Get
            Return Me.cboMenu.SelectedValue
        End Get
        Set(ByVal Value As Object)
            Dim grfLabel As Graphics
            Dim strDisplayText As String

            Me.cboMenu.SelectedValue = Value

            ' At design time the combo still receives the value, but the label is not refitted.
            If Not Me.DesignMode Then
                'Adjust the Display Value
                grfLabel = Me.CreateGraphics

                strDisplayText = Me.cboMenu.Text
                Do While grfLabel.MeasureString(strDisplayText, Me.lblText.Font).Width >= Me.lblText.Width
                    strDisplayText = strDisplayText.Substring(0, strDisplayText.Length - 2)
                Loop

                grfLabel.Dispose()
                grfLabel = Nothing

                Me.lblText.Text = strDisplayText
            End If
        End Set
    End Property

    Public Property SelectedIndex() As Integer
        Get
            Return Me.cboMenu.SelectedIndex
        End Get
        Set(ByVal value As Integer)
            Dim grfLabel As Graphics
            Dim strDisplayText As String

            ' The index is only passed on at run time with a non-empty list; otherwise the
            ' selection is forced to -1.
            If Me.DesignMode = False AndAlso Me.cboMenu.Items.Count <> 0 Then
                Me.cboMenu.SelectedIndex = value
            Else
                Me.cboMenu.SelectedIndex = -1
            End If

            ' With no selection the combo text is cleared, so the fitting step below leaves the
            ' label empty.
            If Me.cboMenu.SelectedIndex = -1 Then
                Me.cboMenu.Text = String.Empty
            End If

            If Not Me.DesignMode Then
                'Adjust the Display Value
                grfLabel = Me.CreateGraphics

                strDisplayText = Me.cboMenu.Text
                Do While grfLabel.MeasureString(strDisplayText, Me.lblText.Font).Width >= Me.lblText.Width
                    strDisplayText = strDisplayText.Substring(0, strDisplayText.Length - 2)
                Loop

                grfLabel.Dispose()
                grfLabel = Nothing

                Me.lblText.Text = strDisplayText
            End If
        End Set
    End Property

    Public Property SelectedItem() As Object
        Get
            Return Me.cboMenu.SelectedItem
        End Get
        Set(ByVal Value As Object)
            Me.cboMenu.SelectedItem = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the label text, which can differ from the combo text after the colon is
    ''' added or after fitting. The setter writes both controls. Setting lblText also fires
    ''' lblText_TextChanged, which runs SetTextSize, so the explicit call repeats that work.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return lblText.Text
        End Get
        Set(ByVal Value As String)
            Me.lblText.Text = Value
            Me.cboMenu.Text = Value

            'Set the Text Area
            Call SetTextSize()
        End Set
    End Property

    Public Property DroppedDown() As Boolean
        Get
            Return Me.cboMenu.DroppedDown
        End Get
        Set(ByVal Value As Boolean)

            ' The combo is written only when the state actually changes, so setting the current
            ' value has no effect.
            If Me.cboMenu.DroppedDown <> Value Then
                Me.cboMenu.DroppedDown = Value
            End If
        End Set
    End Property

    Public Property ComboBoxBackColor() As Color
        Get
            Return Me.lblText.BackColor
        End Get
        Set(ByVal Value As Color)
            ' The colour goes to the label and to the two line labels, while the getter reads it
            ' back from the label alone.
            Me.lblText.BackColor = Value
            Me.lblLine1.BackColor = Value
            Me.lblLine2.BackColor = Value
        End Set
    End Property

    Friend WriteOnly Property Description() As String
        Set(ByVal Value As String)
            ' Passes through the overridden Text, so both the label and the combo text are set.
            Me.Text = Value
        End Set
    End Property

    Friend ReadOnly Property LabelFont() As Font
        Get
            Return Me.lblText.Font
        End Get
    End Property

#End Region

#Region " Focus Control "

    Private Sub lblText_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBackGround.MouseEnter, lblDropDown.MouseEnter, lblText.MouseEnter
        If Me.DesignMode = False Then

            ' The highlight is shown when the form is not an MDI child, or when it is the active
            ' child. Hovering over an inactive child window leaves it unlit.
            If Me.ParentForm.MdiParent Is Nothing OrElse Me.ParentForm Is Me.ParentForm.MdiParent.ActiveMdiChild Then
                ' The highlight is drawn only when the label has no border; a bordered label keeps
                ' its colours.
                If Me.lblText.BorderStyle = BorderStyle.None Then
                    Me.lblBackGround.BackColor = SystemColors.Highlight
                    Me.lblDropDown.BackColor = SystemColors.Highlight
                    Me.lblEnd.BackColor = SystemColors.Highlight
                End If
            End If
        End If
    End Sub

    Private Sub lblText_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBackGround.MouseLeave, lblDropDown.MouseLeave, lblText.MouseLeave

        If Me.DesignMode = False Then
            If Me.lblText.BorderStyle = BorderStyle.None Then
                Me.lblBackGround.BackColor = Color.Transparent
                Me.lblDropDown.BackColor = Color.Transparent
                Me.lblEnd.BackColor = Color.Transparent
            End If

            ' Leaving copies the label text, including its colon, back into the combo.
            Me.cboMenu.Text = Me.lblText.Text
            Me.cboMenu.SelectText()
        End If

    End Sub

    Protected Sub lblDropDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblBackGround.MouseDown, lblDropDown.MouseDown, lblText.MouseDown

        If Me.DesignMode = False Then

            If Me.lblText.BorderStyle = BorderStyle.None Then
                Me.lblBackGround.BackColor = SystemColors.Highlight
                Me.lblDropDown.BackColor = SystemColors.Highlight
                Me.lblEnd.BackColor = SystemColors.Highlight
            End If

            ' Opening the list and showing the edit box at the same time lets the user either pick
            ' an item or type a caption. The text box already holds the label text without its
            ' colon, because SetTextSize copied it there.
            Me.cboMenu.DroppedDown = True

            Me.txtText.Top = 2
            Me.txtText.Visible = True
            Me.txtText.Focus()
            Me.txtText.SelectAll()

        End If
    End Sub

    Private Sub cboMenu_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMenu.DropDown
        If Me.DesignMode = False Then
            ' Keeps focus on the label while the list is open.
            Me.ActiveControl = Me.lblText
        End If
    End Sub

#End Region

#Region " Selection Change "

    Private Sub cboMenu_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMenu.SelectionChangeCommitted, txtText.Leave
        If Me.DesignMode = False Then
            Dim strText As String
            Dim grfLabel As Graphics

            ' The sender tells the two triggers apart: leaving a non-empty edit box uses the typed
            ' text, and a list commit uses the combo text.
            If sender Is Me.txtText AndAlso Me.txtText.Text <> String.Empty Then
                strText = Me.txtText.Text

                ' Typed text is cut to 10 characters before the message is shown, so
                ' "Description1" becomes "Descriptio".
                If strText.Length > 10 Then
                    strText = strText.Substring(0, 10)
                    MessageBox.Show("Label text must be 10 characters or less.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            ElseIf Me.cboMenu.ValueMember <> Nothing Then
                strText = Me.cboMenu.Text
            Else
                strText = Me.cboMenu.GetItemText(Me.cboMenu.SelectedItem)
            End If

            grfLabel = Me.CreateGraphics

            ' The fitting uses the same two-characters-per-pass rule as the property setters,
            ' measured against the current label width.
            Do While grfLabel.MeasureString(strText, Me.lblText.Font).Width >= Me.lblText.Width
                strText = strText.Substring(0, strText.Length - 2)
            Loop

            ' The colon is added after fitting, so it can extend the text past the width it was
            ' fitted to. SetTextSize then widens the label if needed.
            If Not strText.EndsWith(":"c) Then
                strText = strText + ":"
            End If
            Me.lblText.Text = strText

            grfLabel.Dispose()
            grfLabel = Nothing

            'Set the Text Area
            Call SetTextSize()

            If Me.lblText.BorderStyle = BorderStyle.None Then
                Me.lblBackGround.BackColor = Color.Transparent
                Me.lblDropDown.BackColor = Color.Transparent
                Me.lblEnd.BackColor = Color.Transparent
            End If

            ' Hiding the edit box and focusing the label ends editing. SetTextSize has just loaded
            ' txtText with the new label text, minus colons, so a later Leave of the edit box
            ' would recommit the same text.
            Me.txtText.Visible = False
            Me.lblText.Focus()

            RaiseEvent Updated()
        End If
    End Sub

#End Region

#Region " Text Change "

    Private Sub lblText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblText.TextChanged
        ' Every change to the label text, from any source, resizes the label and copies the text
        ' into the edit box.
        Call SetTextSize()
    End Sub

#End Region

#Region " SelectText Change "

    Private Sub lblText_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lblText.KeyUp
        If Me.DesignMode = False Then

            Dim strSelectText As String

            strSelectText = Me.cboMenu.Text

            ' Enter passes the current combo text to SelectText with True, refits the label and
            ' returns focus to it.
            If e.KeyCode = Keys.Enter Then
                cboMenu.Focus()
                lblText.Focus()
                cboMenu.SelectText(strSelectText, True)

                SetTextSize()

                Me.ActiveControl = Me.lblText

            Else
                ' Any other key passes the key's enum name with False, for example "A" for the A
                ' key or "D1" for the 1 key.
                cboMenu.SelectText(e.KeyCode.ToString, False)

            End If

        End If

    End Sub

#End Region

#Region " Add Items "

    ''' <summary>
    ''' Adds an item to the combo box.
    ''' </summary>
    ''' <param name="strText">The string to be added</param>
    ''' <remarks></remarks>
    Public Sub AddItem(ByVal strText As String)
        ' The item is added to the combo only, and the label and drop-down width are not
        ' recalculated.
        cboMenu.Items.Add(strText)
    End Sub

#End Region

#Region " Set Text Size "

    ''' <summary>
    ''' Sets the text width for the combo box.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetTextSize()
        If Me.DesignMode = False Then
            ' The hidden label's width is read right after its text is set, and that width is used
            ' as the rendered width of the current caption.
            Me.lblTextHidden.Text = Me.lblText.Text
            Me.txtText.Text = Me.lblText.Text.Trim(Microsoft.VisualBasic.ChrW(58))

            ' The label is never narrower than the control. For a 150 px control, a 120 px caption
            ' gives a 150 px label, and a 180 px caption gives 182 px.
            If Me.lblTextHidden.Width <= Me.Width Then
                Me.lblText.Width = Me.Width
            Else
                Me.lblText.Width = Me.lblTextHidden.Width + 2
            End If
        End If
    End Sub

#End Region

#Region " Set Drop Down List Size "
    ''' <summary>
    ''' Sets the width of the drop down list based on the size of the longest description.
    ''' </summary>
    Private Sub SetDropDownListSize()
        Dim intLongestLength As Integer
        Dim rowView As DataRowView
        Dim view As DataView

        Try
            view = Me.DataSource

            intLongestLength = 0

            ' The longest value is chosen by character count, not pixels. With the strict ">"
            ' test, the first of equally long values is kept. If every value is empty,
            ' lblTextHidden keeps its earlier text.
            For Each rowView In view
                If rowView(Me.cboMenu.DisplayMember).Length > intLongestLength Then
                    Me.lblTextHidden.Text = rowView(Me.cboMenu.DisplayMember)
                    intLongestLength = Me.lblTextHidden.Text.Length
                End If

            Next

            ' Adds 20 px to the measured width of the longest value. Any exception, such as a
            ' missing column, skips this and leaves the width unchanged. lblTextHidden is left
            ' holding that value until SetTextSize next overwrites it.
            Me.cboMenu.DropDownWidth = Me.lblTextHidden.Width + 20
        Catch exp As Exception

        End Try

    End Sub
#End Region

#Region " Raise update "

    ''' <summary>
    ''' this peforms raiseevent for the update event
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub RaiseUpdateEvent()
        Try
            ' Handlers run synchronously inside RaiseEvent, so an exception thrown by any listener
            ' arrives here and is passed to the shared error handler.
            RaiseEvent Updated()
        Catch exp As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(exp)
        End Try
    End Sub

#End Region

End Class
