''' <summary>
''' A user control that shows the current choice as text in a flat, label-styled box and opens a
''' list when clicked. When the building mode flag is off, the list is the inner combo box cboMenu;
''' when it is on, a separate frmBuildingComboBoxList popup is opened instead. Most properties
''' forward to cboMenu and then fit the shown text into lblText by measuring it with the control's
''' Graphics and trimming it until it fits. In building mode the chosen ID is kept in intID and
''' gintSelectedBuildings, and the label text gets a prefix chosen by intBuildingViewType. Setting
''' both Views and Areas to empty views switches the control back to plain combo box mode over the
''' buildings view.
''' </summary>
<System.Drawing.ToolboxBitmap("C:\dev\TELLERA .NET\TELLERA.ico")> _
Public Class MenuComboBox
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Raised by cboMenu_SelectionChangeCommitted after the label has been refreshed, and by
    ''' RaiseUpdateEvent.
    ''' </summary>
    Public Event Updated()

#Region "Private Constants and Variables"
    ''' <summary>
    ''' When True, SelectedValue returns intID and not cboMenu.SelectedValue, clicks open the popup
    ''' form, and the label text carries a type prefix.
    ''' </summary>
    Private blnBuildingComboBox As Boolean
    Private dvwBuildings As DataView
    Private dvwViews As DataView
    Private dvwAreas As DataView
    ''' <summary>
    ''' The ID returned by SelectedValue in building mode. It is set by SelectedValue, by
    ''' SelectedIndex when a value is selected, and by the Friend ID property.
    ''' </summary>
    Private intID As Integer
    ''' <summary>
    ''' Holds only the most recent popup, because ShowBuildingComboBoxList creates a new form on
    ''' every call.
    ''' </summary>
    Private frm As frmBuildingComboBoxList
    Private intBuildingViewType As Constants.BuildingViewType
    ''' <summary>
    ''' Gets IDs from SelectedValue in building mode and is handed to each popup. SelectedBuildings
    ''' returns this same list object and can replace it.
    ''' </summary>
    Private gintSelectedBuildings As New List(Of Integer)
#End Region

#Region "Public Properties"
    Public Property DataSource() As DataView
        Get
            Return cboMenu.DataSource
        End Get
        Set(ByVal Value As DataView)
            cboMenu.DataSource = Value
        End Set
    End Property

    Public Property ValueMember() As String
        Get
            Return cboMenu.ValueMember
        End Get
        Set(ByVal Value As String)

            ' Changing ValueMember can change cboMenu.Text, so the label is fitted again
            ' afterwards.
            cboMenu.ValueMember = Value

            Dim g As Graphics = Me.CreateGraphics
            Dim strText As String = cboMenu.Text
            ' Removes two characters per pass until the measured width is below the label width.
            ' For example, a 30-character text that is too wide is measured again at 28
            ' characters, then 26, and so on.
            While g.MeasureString(strText, lblText.Font).Width >= lblText.Width
                strText = strText.Substring(0, strText.Length - 2)
            End While
            g.Dispose()
            g = Nothing
            lblText.Text = strText
        End Set
    End Property

    Public Property LabelText() As String
        Get
            Return lblText.Text
        End Get
        Set(ByVal Value As String)
            lblText.Text = Value
        End Set
    End Property

    Public Property DisplayMember() As String
        Get
            Return cboMenu.DisplayMember
        End Get
        Set(ByVal Value As String)

            cboMenu.DisplayMember = Value

            Dim g As Graphics = Me.CreateGraphics
            Dim strText As String = cboMenu.Text
            While g.MeasureString(strText, lblText.Font).Width >= lblText.Width
                strText = strText.Substring(0, strText.Length - 2)
            End While
            g.Dispose()
            g = Nothing
            lblText.Text = strText

            ' The drop-down width is only recalculated when there are rows to measure.
            If Not (Me.DataSource Is Nothing) AndAlso Me.DataSource.Count <> 0 Then
                SetDropDownListSize()
            End If
        End Set
    End Property

    Public Property SelectedValue() As Object
        Get
            If blnBuildingComboBox = True Then
                ' Building mode returns the stored ID even when cboMenu has no item for it.
                Return intID
            Else
                Return cboMenu.SelectedValue
            End If
        End Get
        Set(ByVal Value As Object)
            ' The combo box is set first, so cboMenu.Text already matches Value when the label
            ' text is built from it below.
            cboMenu.SelectedValue = Value
            If Not Me.DesignMode Then
                'check if we need a building, view or area selected index changed
                If blnBuildingComboBox = True Then
                    ' Value is converted implicitly, so it must be convertible to Integer.
                    intID = Value

                    'If this is a bookmarked location and buildings were previously selected, make
                    'sure that the buildings information is stored.
                    If Not gintSelectedBuildings.Contains(intID) Then
                        ' The Contains check means setting the same ID twice adds it only once.
                        gintSelectedBuildings.Add(intID)
                    End If

                    Dim g As Graphics = Me.CreateGraphics
                    Dim strNameWithPrefix As String = String.Empty
                    ' For example, with BUILDINGS and combo text "North", the label becomes the
                    ' configured singular building title, then ": ", then "North". For a type
                    ' outside these three cases the string stays empty, and the label is cleared.
                    Select Case intBuildingViewType
                        Case Constants.BuildingViewType.AREAS
                            strNameWithPrefix = TELLERA.Common.Globals.Variables.TELLERASettings.AreaTitleSingular & ": " & cboMenu.Text
                        Case Constants.BuildingViewType.BUILDINGS
                            strNameWithPrefix = TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & ": " & cboMenu.Text
                        Case Constants.BuildingViewType.VIEWS
                            strNameWithPrefix = "View: " & cboMenu.Text
                    End Select
                    ' The same two-character trimming as the other setters, here applied to the
                    ' prefixed string.
                    While g.MeasureString(strNameWithPrefix, lblText.Font).Width >= lblText.Width
                        strNameWithPrefix = strNameWithPrefix.Substring(0, strNameWithPrefix.Length - 2)
                    End While
                    g.Dispose()
                    g = Nothing
                    lblText.Text = strNameWithPrefix
                Else
                    Dim g As Graphics = Me.CreateGraphics
                    Dim strText As String = cboMenu.Text
                    While g.MeasureString(strText, lblText.Font).Width >= lblText.Width
                        strText = strText.Substring(0, strText.Length - 2)
                    End While
                    g.Dispose()
                    g = Nothing
                    lblText.Text = strText
                End If
            End If

        End Set
    End Property

    Public Property SelectedIndex() As Integer
        Get
            Return cboMenu.SelectedIndex
        End Get
        Set(ByVal Value As Integer)
            If Not Me.DesignMode Then
                ' The index is only applied when the combo box is bound to a non-empty DataView.
                ' Otherwise, and in the designer, the selection is cleared to -1.
                If Not (CType(cboMenu.DataSource, DataView) Is Nothing) AndAlso CType(cboMenu.DataSource, DataView).Count <> 0 Then
                    cboMenu.SelectedIndex = Value
                Else
                    cboMenu.SelectedIndex = -1
                End If
            Else
                cboMenu.SelectedIndex = -1
            End If

            If cboMenu.SelectedIndex = -1 Then
                ' With no selection the combo box text is emptied, so the label built below shows
                ' nothing or only the prefix.
                cboMenu.Text = String.Empty
            End If

            If Not (cboMenu.CheckValueSelected = Constants.EMSIDNothing) Then
                ' intID is refreshed only when CheckValueSelected differs from
                ' Constants.EMSIDNothing; otherwise the previous ID is kept.
                intID = CType(cboMenu.SelectedValue, Integer)
            End If

            If Not Me.DesignMode Then
                'check if we need a building, view or area selected index changed
                If blnBuildingComboBox = True Then
                    Dim g As Graphics = Me.CreateGraphics
                    Dim strNameWithPrefix As String = String.Empty
                    Select Case intBuildingViewType
                        Case Constants.BuildingViewType.AREAS
                            strNameWithPrefix = TELLERA.Common.Globals.Variables.TELLERASettings.AreaTitleSingular & ": " & cboMenu.Text
                        Case Constants.BuildingViewType.BUILDINGS
                            strNameWithPrefix = TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & ": " & cboMenu.Text
                        Case Constants.BuildingViewType.VIEWS
                            strNameWithPrefix = "View: " & cboMenu.Text
                    End Select
                    While g.MeasureString(strNameWithPrefix, lblText.Font).Width >= lblText.Width
                        strNameWithPrefix = strNameWithPrefix.Substring(0, strNameWithPrefix.Length - 2)
                    End While
                    g.Dispose()
                    g = Nothing
                    lblText.Text = strNameWithPrefix
                Else
                    Dim g As Graphics = Me.CreateGraphics
                    Dim strText As String = cboMenu.Text
                    While g.MeasureString(strText, lblText.Font).Width >= lblText.Width
                        strText = strText.Substring(0, strText.Length - 2)
                    End While
                    g.Dispose()
                    g = Nothing
                    lblText.Text = strText
                End If
            End If
        End Set
    End Property

    Public Property SelectedItem() As Object
        Get
            Return cboMenu.SelectedItem
        End Get
        Set(ByVal Value As Object)
            cboMenu.SelectedItem = Value
        End Set
    End Property

    Public Overrides Property Text() As String
        Get
            ' Returns the label text, which can be a trimmed or prefixed version of cboMenu.Text.
            Return lblText.Text
        End Get
        Set(ByVal Value As String)
            lblText.Text = Value
            cboMenu.Text = Value
            ' Both controls get the full value, and SetTextSize then widens the label if the text
            ' is wider than the control.
            SetTextSize()
        End Set
    End Property

    Public Property DroppedDown() As Boolean
        Get
            Return cboMenu.DroppedDown
        End Get
        Set(ByVal Value As Boolean)
            'If we are setting the value to False or True, then see if we are 
            'using the building menu combo box control
            'This will represent the favorites list that is currently showing
            If Not Me.DesignMode AndAlso blnBuildingComboBox = True Then
                ' In building mode the popup opens on the next timer tick rather than at once.
                ' Setting False only stops a pending tick and does not close an open popup.
                tmrDroppedDown.Enabled = Value
            Else
                'If we are not using the building menu combo box control, then set
                'the combobox droppeddown value so the combobox control will show.
                If cboMenu.DroppedDown <> Value Then
                    ' The combo box is only touched when its state actually changes.
                    cboMenu.DroppedDown = Value
                End If
            End If
        End Set
    End Property

    Public Property ComboBoxBackColor() As System.Drawing.Color
        Get
            Return lblText.BackColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            ' The back color applies to the text label and both line labels together.
            lblText.BackColor = value
            lblLine1.BackColor = value
            lblLine2.BackColor = value
        End Set
    End Property

    Public Property BuildingComboBox() As Boolean
        Get
            Return blnBuildingComboBox
        End Get
        Set(ByVal Value As Boolean)
            blnBuildingComboBox = Value
        End Set
    End Property

    Public WriteOnly Property Buildings() As DataView
        Set(ByVal value As DataView)
            dvwBuildings = value
        End Set
    End Property

    Public WriteOnly Property Views() As DataView
        Set(ByVal value As DataView)
            dvwViews = value
            'This is used when the AreaCodes are turned off.
            If Not Me.DesignMode AndAlso dvwViews.Count = 0 AndAlso Not dvwAreas Is Nothing AndAlso dvwAreas.Count = 0 Then
                blnBuildingComboBox = False
                If Not dvwBuildings Is Nothing Then
                    ' The buildings view is only bound if Buildings was assigned before this
                    ' setter runs.
                    Me.DataSource = dvwBuildings
                End If
            End If
        End Set
    End Property

    Public WriteOnly Property Areas() As DataView
        Set(ByVal value As DataView)
            dvwAreas = value
            'This is used when the ViewCodes are turned off.
            If Not Me.DesignMode AndAlso dvwAreas.Count = 0 AndAlso Not dvwViews Is Nothing AndAlso dvwViews.Count = 0 Then
                blnBuildingComboBox = False
                If Not dvwBuildings Is Nothing Then
                    Me.DataSource = dvwBuildings
                End If
            End If
        End Set
    End Property

    Friend WriteOnly Property ID() As Integer
        Set(ByVal Value As Integer)
            ' Sets the ID directly, without updating the label or gintSelectedBuildings as
            ' SelectedValue does.
            intID = Value
        End Set
    End Property

    Friend WriteOnly Property Description() As String
        Set(ByVal Value As String)
            ' Goes through Text, so the label and the combo box are both set and the label is
            ' resized.
            Me.Text = Value
        End Set
    End Property

    Public Property BuildingViewType() As Constants.BuildingViewType
        Get
            Return intBuildingViewType
        End Get
        Set(ByVal value As Constants.BuildingViewType)
            intBuildingViewType = value
        End Set
    End Property

    Friend ReadOnly Property LabelFont() As Font
        Get
            Return lblText.Font
        End Get
    End Property

    Public Property SelectedBuildings() As List(Of Integer)
        Get
            Return gintSelectedBuildings
        End Get
        Set(ByVal value As List(Of Integer))
            gintSelectedBuildings = value
        End Set
    End Property

#End Region

#Region "Private Methods"
    'Event that changes the color of the box to highlight when the user
    'moves the mouse over it.
    Private Sub lblText_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDropDown.MouseEnter, lblText.MouseEnter, lblBackGround.MouseEnter
        'if we're on mdi, do not let the mouse enter paint the lblbackground when another child form is active
        If Me.ParentForm.MdiParent Is Nothing OrElse (Me.ParentForm Is Me.ParentForm.MdiParent.ActiveMdiChild) Then
            ' Highlighting is only applied in the borderless style.
            If lblText.BorderStyle = BorderStyle.None Then
                lblBackGround.BackColor = SystemColors.Highlight
                lblDropDown.BackColor = SystemColors.Highlight
                lblEnd.BackColor = SystemColors.Highlight
            End If
        End If
    End Sub

    'Event that changes the color of the box back to normal when the mouse
    'moves out of the box.
    Private Sub lblText_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDropDown.MouseLeave, lblText.MouseLeave, lblBackGround.MouseLeave
        If lblText.BorderStyle = BorderStyle.None Then
            lblBackGround.BackColor = Color.Transparent
            lblDropDown.BackColor = Color.Transparent
            lblEnd.BackColor = Color.Transparent
        End If
        ' Copies the label text back to the combo box on every mouse leave. Because the label may
        ' hold a trimmed or prefixed string, cboMenu.Text can change here.
        cboMenu.Text = lblText.Text
        cboMenu.SelectText()
    End Sub

    'The dropdown arrow is clicked, or the textbox is clicked, so show the control list.
    'This event does not fire when the control is readonly.
    Protected Sub lblDropDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDropDown.MouseDown, lblText.MouseDown, lblBackGround.MouseDown
        If lblText.BorderStyle = BorderStyle.None Then
            lblBackGround.BackColor = SystemColors.Highlight
            lblDropDown.BackColor = SystemColors.Highlight
            lblEnd.BackColor = SystemColors.Highlight
        End If
        ' Plain mode drops down the inner combo box list; building mode opens the popup form
        ' instead.
        If blnBuildingComboBox = False Then
            cboMenu.DroppedDown = True
        Else
            ShowBuildingComboBoxList()
        End If
    End Sub

    'The dropdown is shown, so set focus back to the textbox.
    Private Sub cboMenu_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMenu.DropDown
        Me.ActiveControl = lblText
    End Sub

    'Event that fires when the drop down menu is hidden (ex. when a selection is made), such as
    'when the enter key is pressed, when esc is pressed, and when an item is clicked on.
    Private Sub cboMenu_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMenu.SelectionChangeCommitted

        Dim strText As String
        ' With no ValueMember set, the selected item itself is read as the text, which matches
        ' items added through AddItem.
        If cboMenu.ValueMember <> Nothing Then
            strText = cboMenu.Text
        Else
            strText = CType(cboMenu.SelectedItem, String)
        End If

        Dim g As Graphics = Me.CreateGraphics
        While g.MeasureString(strText, lblText.Font).Width >= lblText.Width
            strText = strText.Substring(0, strText.Length - 2)
        End While
        lblText.Text = strText
        g.Dispose()
        g = Nothing

        ' Runs after the label is set, so the label width follows the new text.
        SetTextSize()

        If lblText.BorderStyle = BorderStyle.None Then
            lblBackGround.BackColor = Color.Transparent
            lblDropDown.BackColor = Color.Transparent
            lblEnd.BackColor = Color.Transparent
        End If
        'Set focus to the textbox.
        lblText.Focus()
        ' Raised last, after the label and the colors have been updated.
        RaiseEvent Updated()
    End Sub

    Private Sub lblText_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblText.TextChanged
        ' Every label text change, including those made by the property setters, resizes the
        ' label.
        SetTextSize()
    End Sub

    Private Sub lblText_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lblText.KeyUp
        Dim strName As String = cboMenu.Text
        Select Case e.KeyCode
            ' Enter moves focus to cboMenu and back to the label, then calls SelectText with the
            ' current combo text and True. Other keys pass the key name with False.
            Case Keys.Enter
                cboMenu.Focus()
                lblText.Focus()
                cboMenu.SelectText(strName, True)
                SetTextSize()

                Me.ActiveControl = lblText
            Case Else
                cboMenu.SelectText(e.KeyCode.ToString, False)
        End Select
    End Sub

    Private Sub tmrDroppedDown_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDroppedDown.Tick
        ' The timer is disabled first, so each enabling opens the popup only once.
        tmrDroppedDown.Enabled = False
        ' Lets pending window messages run before the popup form is built.
        System.Windows.Forms.Application.DoEvents()
        ShowBuildingComboBoxList()
    End Sub

    Public Sub AddItem(ByVal strText As String)
        ' Adds a plain string item, which cboMenu_SelectionChangeCommitted reads directly when no
        ' ValueMember is set.
        cboMenu.Items.Add(strText)
    End Sub
#End Region

#Region "Friend Methods"
    ''' <summary>
    ''' lblTextHidden serves as a measuring label. If its width for the text fits the control,
    ''' lblText fills the control; otherwise lblText takes that width plus 2. For example, a
    ''' 150-wide control and text measuring 180 gives a label width of 182.
    ''' </summary>
    Private Sub SetTextSize()
        lblTextHidden.Text = lblText.Text
        If lblTextHidden.Width <= Width Then
            lblText.Width = Width
        Else
            lblText.Width = lblTextHidden.Width + 2
        End If
    End Sub

    ''' <summary>
    ''' Finds the longest display string among the rows, puts it in lblTextHidden, and sets the
    ''' drop-down width to that label's width plus 20. Any exception leaves the drop-down width as
    ''' it was.
    ''' </summary>
    Private Sub SetDropDownListSize()
        Try
            Dim intLength As Integer

            Dim dr As DataRowView
            For Each dr In DataSource
                ' Compares character counts, not pixel widths, so "iiii" wins over "WWW" even if
                ' it draws narrower.
                If dr(cboMenu.DisplayMember).Length > intLength Then
                    lblTextHidden.Text = CType(dr(cboMenu.DisplayMember), String)
                    intLength = lblTextHidden.Text.Length
                End If
            Next
            cboMenu.DropDownWidth = lblTextHidden.Width + 20
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ShowBuildingComboBoxList()
        Try
            If Not Me.DesignMode Then
                System.Windows.Forms.Application.DoEvents()
                frm = New frmBuildingComboBoxList
                ' The popup gets the same list object, not a copy made here.
                frm.SelectedBuildings = gintSelectedBuildings
                frm.Buildings = dvwBuildings
                frm.Views = dvwViews
                frm.Areas = dvwAreas
                ' The popup is placed from the screen position of the drop-down arrow: to the
                ' right of the arrow by 2, and below by the height of the text label.
                Dim pnt As Point = Me.PointToScreen(New Point(lblDropDown.Left, lblDropDown.Top))
                frm.LeftOffset = pnt.X + lblDropDown.Width + 2
                frm.TopOffset = pnt.Y + lblText.Height
                frm.Width = Me.Width
                ' Gives the popup a reference back to this control.
                frm.MenuComboBox = Me
                frm.InitialBookViewMode = intBuildingViewType
                frm.Show()
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Lets code in the same assembly raise Updated. Exceptions thrown by handlers go to the shared
    ''' error handler instead of propagating.
    ''' </summary>
    Friend Sub RaiseUpdateEvent()
        Try
            RaiseEvent Updated()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub
#End Region

End Class
