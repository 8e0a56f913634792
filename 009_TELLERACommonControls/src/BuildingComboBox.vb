' Wraps the cboBuilding combo box and the lblText label into one selector that runs in one of two
' modes. It runs as a plain combo bound to DataSource until the Views or Areas setter receives a
' view with rows. From then on it runs in building mode, where dropping down opens a
' frmBuildingComboBoxList popup instead of the native list. The popup shares the
' gintSelectedBuildings list object with this control and receives a reference to it. Set
' Buildings before Views or Areas, because those setters fall back to dvwBuildings only if it is
' already assigned. SetText rebuilds the label after most value or mode changes.
Imports TELLERA.Common.Globals

<System.Drawing.ToolboxBitmap("C:\dev\TELLERA .NET\TELLERA.ico")> Partial Public Class BuildingComboBox
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#Region " Declares "

#End Region

#Region " Events "

    Public Event Updated()

    ''' <summary>
    ''' True once Views or Areas holds rows. It decides whether DropDown, DroppedDown, SelectedValue
    ''' and SetText use the popup behaviour or the plain combo behaviour.
    ''' </summary>
    Private blnBuildingComboBox As Boolean
    Private blnHideLabels As Boolean
    Private blnCheckBoxes As Boolean
    Private dvwBuildings As DataView
    Private dvwViews As DataView
    Private dvwAreas As DataView
    Private frm As frmBuildingComboBoxList
    Private intID As Integer
    Private intBuildingViewType As Constants.BuildingViewType
    ''' <summary>
    ''' This same list object is handed to each popup form, so selections held by the popup and by
    ''' this control are one list.
    ''' </summary>
    Private gintSelectedBuildings As New List(Of Integer)
    Public Shadows Event DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs)
#End Region

#Region " Property Definitions "

    'Data Access Properties
    Public Shadows Property DataSource() As DataView
        Get
            ' The getter is typed DataView, so a DataSource of any other type fails the conversion
            ' here.
            Return cboBuilding.DataSource
        End Get
        Set(ByVal Value As DataView)
            cboBuilding.DataSource = Value
            ' Raises the shadowing event declared on this control, with Nothing as its EventArgs.
            RaiseEvent DataSourceChanged(Me, Nothing)
        End Set
    End Property
    Public Property ValueMember() As String
        Get
            Return cboBuilding.ValueMember
        End Get
        Set(ByVal Value As String)
            cboBuilding.ValueMember = Value
            SetText()
        End Set
    End Property
    Public Property DisplayMember() As String
        Get
            Return cboBuilding.DisplayMember
        End Get
        Set(ByVal Value As String)
            cboBuilding.DisplayMember = Value
            SetText()
            ' Resizing reads every row by DisplayMember, so it waits until a non-empty source
            ' exists.
            If DataSource IsNot Nothing AndAlso DataSource.Count <> 0 Then
                SetDropDownListSize()
            End If
        End Set
    End Property
    Public Shadows Property SelectedValue() As Object
        'Return the focused cboBuilding value
        Get
            If blnBuildingComboBox Then
                ' With several selections no single ID applies, so -1 is returned. For example,
                ' with CheckBoxes on, setting 5 and then 7 leaves {5, 7} and the getter returns
                ' -1.
                If (gintSelectedBuildings.Count > 1) Then
                    Return (-1)
                Else
                    Return intID
                End If
            Else
                Return cboBuilding.SelectedValue
            End If
        End Get
        'Set the focused cboBuilding value
        'And add to the array if check box exists
        Set(ByVal Value As Object)

            ' The combo is set first so that SetText below reads the matching cboBuilding.Text.
            cboBuilding.SelectedValue = Value

            'If Not Design mode then get the selected values
            If Not (Me.DesignMode) Then
                If blnBuildingComboBox Then

                    ' Value must convert to Integer here. A value that cannot convert throws from
                    ' the setter.
                    intID = CType(Value, Integer)

                    ' Without checkboxes only one selection is kept, so the list is emptied before
                    ' the new ID goes in. With checkboxes IDs accumulate, and the Contains check
                    ' keeps out duplicates.
                    If Not (blnCheckBoxes) Then
                        gintSelectedBuildings.Clear()
                    End If

                    If Not gintSelectedBuildings.Contains(intID) Then
                        'Add the selected cboBuilding id to the array
                        gintSelectedBuildings.Add(intID)
                    End If

                End If

                SetText()
            End If

        End Set
    End Property
    Public Shadows Property SelectedIndex() As Integer
        Get
            Return cboBuilding.SelectedIndex
        End Get
        Set(ByVal Value As Integer)
            cboBuilding.SelectedIndex = Value
            ' intID is refreshed only when the combo reports a real selection, so an index with no
            ' valid value keeps the previous ID.
            If Not cboBuilding.CheckValueSelected = Constants.EMSIDNothing Then
                intID = cboBuilding.SelectedValue
            End If
            If Not (Me.DesignMode) Then
                SetText()
            End If
        End Set
    End Property
    Public Shadows Property SelectedItem() As Object
        Get
            Return cboBuilding.SelectedItem
        End Get
        Set(ByVal Value As Object)
            cboBuilding.SelectedItem = Value
        End Set
    End Property
    Public ReadOnly Property UnitAccess() As Boolean
        Get
            Dim objTable As DataView = Nothing
            ' Uses the BuildingViewType getter, which returns 0 when more than one building is
            ' selected. That value may match none of the cases and leave objTable as Nothing.
            Select Case BuildingViewType
                Case Constants.BuildingViewType.Building
                    objTable = dvwBuildings

                Case Constants.BuildingViewType.Areas
                    objTable = dvwAreas

                Case Constants.BuildingViewType.ViewList
                    objTable = dvwViews
            End Select
            If objTable IsNot Nothing Then
                For Each objRow As DataRowView In objTable
                    ' The first row whose ID equals intID decides the result. If no row matches or
                    ' no view applies, the property returns the Boolean default of False.
                    If objRow.Item("ID") = intID Then
                        Return CBool(objRow.Item("UnitAccess"))
                    End If
                Next
            End If
        End Get
    End Property

    'UI Properties
    Public Overrides Property Text() As String
        Get
            Return lblText.Text
        End Get
        Set(ByVal Value As String)
            lblText.Text = Value
            ' The label and the combo are kept in step so that later reads of cboBuilding.Text
            ' match what is shown.
            cboBuilding.Text = Value
        End Set
    End Property
    Public Property DroppedDown() As Boolean
        Get
            Return cboBuilding.DroppedDown
        End Get
        Set(ByVal Value As Boolean)
            'Else shows and hides the dropped list
            If Not (Me.DesignMode) AndAlso blnBuildingComboBox Then
                ' In building mode the popup opens from the timer tick rather than here, and only
                ' a True value starts the timer.
                tmrDroppedDown.Enabled = Value
            Else
                If Not cboBuilding.DroppedDown = Value Then
                    cboBuilding.Focus()
                    cboBuilding.DroppedDown = Value
                End If
            End If
        End Set
    End Property
    Public Property Buildings() As DataView
        Get
            Return dvwBuildings
        End Get
        Set(ByVal Value As DataView)
            dvwBuildings = Value
        End Set
    End Property
    Public Property Views() As DataView
        Get
            Return dvwViews
        End Get
        Set(ByVal Value As DataView)
            dvwViews = Value
            If Not Me.DesignMode AndAlso Not dvwViews Is Nothing Then
                ' Building mode is switched off only when both Views and Areas are empty or
                ' missing. In that case the combo falls back to the Buildings view, if one was
                ' assigned.
                If dvwViews.Count = 0 _
                AndAlso ( _
                    (dvwAreas Is Nothing OrElse dvwAreas.Count = 0) _
                    ) Then
                    blnBuildingComboBox = False
                    If dvwBuildings Is Nothing Then Return
                    DataSource = dvwBuildings
                Else
                    blnBuildingComboBox = True
                    SetText()
                End If

            End If
        End Set
    End Property
    Public Property Areas() As DataView
        Get
            Return dvwAreas
        End Get
        Set(ByVal Value As DataView)
            dvwAreas = Value
            If Not Me.DesignMode AndAlso Not dvwAreas Is Nothing Then
                If dvwAreas.Count = 0 _
                AndAlso ( _
                    (dvwViews Is Nothing OrElse dvwViews.Count = 0) _
                    ) Then
                    blnBuildingComboBox = False
                    If dvwBuildings Is Nothing Then Return
                    DataSource = dvwBuildings
                Else
                    blnBuildingComboBox = True
                    SetText()
                End If
            End If
        End Set
    End Property


    Friend WriteOnly Property ID() As Integer
        Set(ByVal Value As Integer)
            intID = Value
        End Set
    End Property
    Friend WriteOnly Property Description() As String
        Set(ByVal Value As String)
            Me.Text = Value
        End Set
    End Property

    Public Property BuildingViewType() As Constants.BuildingViewType
        Get
            ' Returns 0 instead of the stored type whenever several buildings are selected.
            ' UnitAccess relies on this getter.
            If (gintSelectedBuildings.Count > 1) Then
                Return (0)
            Else
                Return intBuildingViewType
            End If


        End Get
        Set(ByVal Value As Constants.BuildingViewType)
            intBuildingViewType = Value
            ' Rebinds the combo to the view matching the new type. A missing view leaves the
            ' current DataSource unchanged.
            Select Case intBuildingViewType
                Case BuildingViewType.Building
                    If Not dvwBuildings Is Nothing Then
                        DataSource = dvwBuildings
                    End If
                Case BuildingViewType.Areas
                    If Not dvwAreas Is Nothing Then
                        DataSource = dvwAreas
                    End If
                Case BuildingViewType.ViewList
                    If Not dvwViews Is Nothing Then
                        DataSource = dvwViews
                    End If
            End Select
        End Set
    End Property

    'UI Properties
    Public Property HideLabels() As Boolean
        Get
            Return blnHideLabels
        End Get
        Set(ByVal Value As Boolean)
            blnHideLabels = Value
        End Set
    End Property
    Public Property CheckBoxes() As Boolean
        Get
            Return blnCheckBoxes
        End Get
        Set(ByVal Value As Boolean)
            blnCheckBoxes = Value
        End Set
    End Property
    Public Property SelectedBuildings() As List(Of Integer)
        Get
            Return gintSelectedBuildings
        End Get
        Set(ByVal Value As List(Of Integer))
            ' Replaces the shared list object. Popups created afterwards receive this new list.
            gintSelectedBuildings = Value
        End Set
    End Property
#End Region

#Region " Event Handlers "

    ''' <summary>
    ''' Clicking either the label or its panel opens the same list as the combo's own dropdown.
    ''' </summary>
    Protected Sub lblDropDown_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblText.MouseDown, pnlText.MouseDown
        DropDown()
    End Sub
    Private Sub cboBuilding_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles cboBuilding.PreviewKeyDown
        If e.KeyCode = Keys.F4 Then
            DropDown()
        End If
    End Sub
    Private Sub cboBuilding_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBuilding.SelectionChangeCommitted

        ' When no ValueMember is set, the items are treated as the plain strings added through
        ' AddItem.
        If cboBuilding.ValueMember <> Nothing Then
            lblText.Text = cboBuilding.Text
        Else
            lblText.Text = CType(cboBuilding.SelectedItem, String)
        End If
        lblText.Focus()

        ' Updated fires only for user-committed changes, not for the programmatic selection
        ' setters.
        RaiseEvent Updated()
    End Sub
    Private Sub MenuComboBox_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lblText.KeyUp

        ' The combo text is captured before the focus changes below, and that value is passed to
        ' SelectText.
        Dim strText As String = cboBuilding.Text

        If e.KeyCode = Keys.Enter Then
            cboBuilding.Focus()
            lblText.Focus()
            cboBuilding.SelectText(strText, True)
            Me.ActiveControl = lblText

        Else
            ' Other keys pass the key's name to SelectText. For example, pressing A passes "A".
            cboBuilding.SelectText(e.KeyCode.ToString, False)
        End If

    End Sub
    Private Sub tmrDroppedDown_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDroppedDown.Tick

        ' The timer fires once per request. Its interval drops to 1 ms, so every later DroppedDown
        ' request opens the popup almost immediately.
        tmrDroppedDown.Enabled = False
        tmrDroppedDown.Interval = 1

        Application.DoEvents()

        ShowBuildingComboBoxList()

    End Sub
    ''' <summary>
    ''' Any NoDropDown notification from the combo is redirected to this control's own dropdown
    ''' logic.
    ''' </summary>
    Private Sub cboBuilding_NoDropDown() Handles cboBuilding.NoDropDown

        DropDown()

    End Sub
#End Region

#Region " Methods "

    Public Sub AddItem(ByVal strText As String)
        cboBuilding.Items.Add(strText)
    End Sub
    Private Sub DropDown()

        Try

            ' Plain mode opens the native combo list, while building mode opens the popup form.
            If Not (blnBuildingComboBox) Then
                cboBuilding.Focus()
                cboBuilding.DroppedDown = True
            Else
                ShowBuildingComboBoxList()
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    Private Sub SetDropDownListSize()

        Dim objRow As DataRowView

        Try

            If Not (blnBuildingComboBox) Then

                Dim intBuildingDescriptionLegth As Integer

                ' Compares lengths by character count and keeps the longest display string in the
                ' hidden label. The label's width then sizes the dropdown list.
                For Each objRow In DataSource

                    If objRow(cboBuilding.DisplayMember).Length > intBuildingDescriptionLegth Then
                        lblTextHidden.Text = CStr(objRow(cboBuilding.DisplayMember))
                        intBuildingDescriptionLegth = lblTextHidden.Text.Length
                    End If

                Next

                ' The 20 extra pixels are added on top of the hidden label's width.
                cboBuilding.DropDownWidth = lblTextHidden.Width + 20

            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub SetText()

        Try

            ' Nothing is shown until DisplayMember is set, because cboBuilding.Text would have no
            ' field to display.
            If Not DisplayMember = String.Empty Then

                ' In building mode the label is prefixed with the singular area or building title
                ' from the settings, or with "View: ", unless HideLabels is set.
                If blnBuildingComboBox AndAlso Not blnHideLabels Then

                    Select Case intBuildingViewType
                        Case Constants.BuildingViewType.Areas
                            lblText.Text = Variables.TELLERASettings.AreaTitleSingular & ": " & cboBuilding.Text

                        Case Constants.BuildingViewType.Building
                            lblText.Text = Variables.TELLERASettings.BuildingTitleSingular & ": " & cboBuilding.Text

                        Case Constants.BuildingViewType.ViewList
                            lblText.Text = "View: " & cboBuilding.Text

                    End Select
                Else
                    lblText.Text = cboBuilding.Text
                End If

            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Clears the label down to its mode prefix. Only plain mode also clears the combo's selection,
    ''' and building mode keeps gintSelectedBuildings unchanged.
    ''' </summary>
    Public Sub SelectNothing()

        Try

            If Not DisplayMember = String.Empty Then

                If blnBuildingComboBox AndAlso Not blnHideLabels Then

                    Select Case intBuildingViewType
                        Case Constants.BuildingViewType.Areas
                            lblText.Text = Variables.TELLERASettings.AreaTitleSingular & ": "

                        Case Constants.BuildingViewType.Building
                            lblText.Text = Variables.TELLERASettings.BuildingTitleSingular & ": "

                        Case Constants.BuildingViewType.ViewList
                            lblText.Text = "View: "

                    End Select
                Else
                    lblText.Text = String.Empty
                End If

                If Not blnBuildingComboBox Then
                    cboBuilding.SelectNothing()
                End If

            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    Private Sub ShowBuildingComboBoxList()

        Try

            'Show the Buildings from list if exists
            If Not (Me.DesignMode) Then
                ' A new popup is created only when none exists or the last one is hidden, so
                ' repeated clicks do not stack forms.
                If frm Is Nothing OrElse Not frm.Visible Then
                    Application.DoEvents()
                    frm = New frmBuildingComboBoxList
                    frm.SelectedBuildings = gintSelectedBuildings
                    frm.Buildings = dvwBuildings
                    frm.Views = dvwViews
                    frm.Areas = dvwAreas
                    ' The popup is placed from cboBuilding's right edge and below the label. For
                    ' example, with this control at screen (100,200), a combo 150 wide at top 0
                    ' and a 20-high label, the point is (228,202), giving LeftOffset 250 and
                    ' TopOffset 228.
                    Dim cboBuildingCoords As Point = Me.PointToScreen(New Point(cboBuilding.Width - 22, cboBuilding.Top + 2))
                    frm.LeftOffset = cboBuildingCoords.X + 22
                    frm.TopOffset = cboBuildingCoords.Y + lblText.Height + 6
                    frm.Width = Me.Width
                    frm.BuildingComboBox = Me
                    frm.InitialBookViewMode = intBuildingViewType
                    frm.CheckBoxes = blnCheckBoxes
                    frm.Show()
                End If

            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Lets code in the same assembly raise Updated on this control's behalf, with any handler
    ''' exception routed to ErrorHandler.
    ''' </summary>
    Friend Sub RaiseUpdateEvent()

        Try
            RaiseEvent Updated()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
