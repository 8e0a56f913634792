' Shows a pop-up list beside a MenuComboBox or BuildingComboBox. In it the user picks one
' building, view or area from tabbed DataViews, or ticks several when CheckBoxes is set. The
' caller sets the DataViews, offsets, combo references and options before showing the form. Load
' then drops empty tabs, picks the starting tab and calls SetList, which rebinds the grid and
' resizes the form on every tab change. In single mode a click or Enter goes through
' SelectBuilding, which writes ID and Description back to the combos and closes. In check-box mode
' ticks are kept in gintSelectedBuildings across tab switches and are pushed to the combos when
' the form loses focus or Done is clicked.
Imports TELLERA.Common.Globals

Public Class frmBuildingComboBoxList
    Private WithEvents cboMenuComboBox As MenuComboBox
    Private WithEvents cboBuildingComboBox As BuildingComboBox

    ''' <summary>
    ''' Sources for the three tabs; SetList binds whichever one matches the selected tab to the
    ''' grid.
    ''' </summary>
    Private dvwBuildings As DataView
    Private dvwViews As DataView
    Private dvwAreas As DataView

    ''' <summary>
    ''' Result values read by the caller and copied into the combos by SelectBuilding or by the
    ''' deactivate handler.
    ''' </summary>
    Private strDescription As String
    Private intID As Integer
    ''' <summary>
    ''' Screen position given by the caller: on load the form's right edge is placed at
    ''' intLeftOffset and its top at intTopOffset.
    ''' </summary>
    Private intLeftOffset As Integer
    Private intTopOffset As Integer
    ''' <summary>
    ''' First ID of the incoming selection in check-box mode; it becomes the sole selection again if
    ''' the user leaves every box unticked. Zero means there is no default.
    ''' </summary>
    Private intDefaultID As Integer
    ''' <summary>
    ''' View type of the current tab: set by the caller, overwritten by SetList on every rebind, and
    ''' handed back to the combos on closing.
    ''' </summary>
    Private intBookViewType As Constants.BuildingViewType
    Private blnCheckBoxes As Boolean
    ''' <summary>
    ''' IDs ticked in check-box mode, across all tabs. The property setter stores the caller's list
    ''' instance itself, so changes made here change that same list.
    ''' </summary>
    Private gintSelectedBuildings As New List(Of Integer)

#Region "Public Property Procedures"
    ''' <summary>
    ''' These DataViews must be set before the form loads, since Load and SetList read them.
    ''' </summary>
    Public WriteOnly Property Buildings() As DataView
        Set(ByVal Value As DataView)
            dvwBuildings = Value
        End Set
    End Property

    Public WriteOnly Property Views() As DataView
        Set(ByVal Value As DataView)
            dvwViews = Value
        End Set
    End Property

    Public WriteOnly Property Areas() As DataView
        Set(ByVal Value As DataView)
            dvwAreas = Value
        End Set
    End Property

    Public ReadOnly Property Description() As String
        Get
            Return strDescription
        End Get
    End Property

    Public ReadOnly Property ID() As Integer
        Get
            Return intID
        End Get
    End Property

    Public WriteOnly Property LeftOffset() As Integer
        Set(ByVal Value As Integer)
            intLeftOffset = Value
        End Set
    End Property

    Public WriteOnly Property TopOffset() As Integer
        Set(ByVal Value As Integer)
            intTopOffset = Value
        End Set
    End Property

    Public WriteOnly Property MenuComboBox() As MenuComboBox
        Set(ByVal Value As MenuComboBox)
            cboMenuComboBox = Value
        End Set
    End Property

    Public WriteOnly Property BuildingComboBox() As BuildingComboBox
        Set(ByVal Value As BuildingComboBox)
            cboBuildingComboBox = Value
        End Set
    End Property

    Friend WriteOnly Property InitialBookViewMode() As Constants.BuildingViewType
        Set(ByVal Value As Constants.BuildingViewType)
            intBookViewType = Value
        End Set
    End Property

    Public WriteOnly Property CheckBoxes() As Boolean
        Set(ByVal Value As Boolean)
            blnCheckBoxes = Value
        End Set
    End Property

    Public Property SelectedBuildings() As List(Of Integer)
        Get
            Return gintSelectedBuildings
        End Get
        Set(ByVal Value As List(Of Integer))
            gintSelectedBuildings = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Gives the last tab's view type back to both combos, so the next list opened from them starts
    ''' on the same tab.
    ''' </summary>
    Private Sub frmBuildingComboBoxList_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            If cboMenuComboBox IsNot Nothing Then cboMenuComboBox.BuildingViewType = intBookViewType
            If cboBuildingComboBox IsNot Nothing Then cboBuildingComboBox.BuildingViewType = intBookViewType
        Catch Exc As Exception
            ErrorHandler(Exc)
        End Try
    End Sub

    Private Sub frmBuildingComboBoxList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If Not Me.DesignMode Then

                ' Subtracting the width lines the form's right edge up with the offset, so the
                ' list opens leftwards from that point.
                Me.Left = intLeftOffset - Me.Width
                Me.Top = intTopOffset

                tabBuildings.Text = Variables.TELLERASettings.BuildingTitlePlural
                tabAreas.Text = Variables.TELLERASettings.AreaTitlePlural

                ' Tabs with no rows are removed rather than shown empty; the Buildings tab is
                ' never removed here.
                If dvwViews Is Nothing OrElse dvwViews.Count = 0 Then
                    If tabComboBox.TabPages.Contains(tabViews) Then tabComboBox.TabPages.Remove(tabViews)
                End If

                If dvwAreas Is Nothing OrElse dvwAreas.Count = 0 Then
                    If tabComboBox.TabPages.Contains(tabAreas) Then tabComboBox.TabPages.Remove(tabAreas)
                End If

                ' Changing the selected tab raises SelectedIndexChanged, which already runs
                ' SetList; the explicit call below fills the grid even when the selection does not
                ' change.
                Select Case intBookViewType

                    Case TELLERA.Common.Constants.BuildingViewType.Areas
                        If tabComboBox.TabPages.Contains(tabAreas) Then tabComboBox.SelectedTab = tabAreas

                    Case TELLERA.Common.Constants.BuildingViewType.Buildings
                        If tabComboBox.TabPages.Contains(tabBuildings) Then tabComboBox.SelectedTab = tabBuildings

                    Case TELLERA.Common.Constants.BuildingViewType.Views
                        If tabComboBox.TabPages.Contains(tabViews) Then tabComboBox.SelectedTab = tabViews

                End Select

                SetList()
                ' The grid gives up room for the Done panel, which SetList adds back onto the form
                ' height.
                If blnCheckBoxes Then
                    With Me.dgvComboBoxList
                        .Height -= pnlDone.Height
                    End With
                    pnlDone.Visible = True
                    ' Remembers the first pre-selected ID so an empty selection can fall back to
                    ' it on close.
                    If gintSelectedBuildings.Count > 0 Then
                        intDefaultID = gintSelectedBuildings(0)
                    End If
                End If

            End If
        Catch Exc As Exception
            ErrorHandler(Exc)
        End Try
    End Sub

    Private Sub tabComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabComboBox.SelectedIndexChanged
        SetList()
    End Sub

    ''' <summary>
    ''' In single mode releasing the mouse on the grid commits the selected row at once; in
    ''' check-box mode clicks only toggle boxes.
    ''' </summary>
    Private Sub dgvComboBoxList_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvComboBoxList.MouseUp
        If Not blnCheckBoxes Then SelectBuilding()
    End Sub

    ''' <summary>
    ''' Shared by focus loss and the Done button. The Static flag lets the body run once per form
    ''' instance, because Me.Close, here or inside SelectBuilding, can raise Deactivate again.
    ''' </summary>
    Private Sub frmBuildingComboBoxList_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate, btnDone.Click
        Static blnDeactivate As Boolean
        If Not blnDeactivate Then
            blnDeactivate = True
            If blnCheckBoxes Then
                ' Collects the ticks from the grid still on screen before the counts below are
                ' checked.
                SaveSelectedBuildings()
                ' Example: opened with selection {12}, the user unticks it and ticks nothing else;
                ' the list is empty, so 12 becomes the selection again.
                If gintSelectedBuildings.Count = 0 AndAlso intDefaultID <> 0 Then
                    intID = intDefaultID
                    gintSelectedBuildings.Add(intID)
                End If
                If gintSelectedBuildings.Count > 1 Then
                    strDescription = "(multiple)"
                Else
                    If gintSelectedBuildings.Count = 1 Then
                        ' Select row in dgvComboBoxList and activate it:
                        dgvComboBoxList.SelectItem(gintSelectedBuildings(0))
                        ' The ID may belong to another tab. When its row is not found the tab
                        ' rotates Buildings to Areas, Areas to Views, Views to Buildings. Each
                        ' switch runs SetList, which updates intBookViewType, so the second
                        ' rotation moves on again and up to three tabs are searched.
                        If dgvComboBoxList.RowSelected Is Nothing OrElse dgvComboBoxList.RowSelected.Cells("ID").Value <> gintSelectedBuildings(0) Then
                            Select Case intBookViewType
                                Case Constants.BuildingViewType.Buildings
                                    If tabComboBox.TabPages.Contains(tabAreas) Then tabComboBox.SelectedTab = tabAreas
                                Case Constants.BuildingViewType.Areas
                                    If tabComboBox.TabPages.Contains(tabViews) Then tabComboBox.SelectedTab = tabViews
                                Case Constants.BuildingViewType.Views
                                    ' No Contains check is made here because the Buildings tab is
                                    ' never removed in Load.
                                    tabComboBox.SelectedTab = tabBuildings
                            End Select
                            dgvComboBoxList.SelectItem(gintSelectedBuildings(0))
                            If dgvComboBoxList.RowSelected Is Nothing OrElse dgvComboBoxList.RowSelected.Cells("ID").Value <> gintSelectedBuildings(0) Then
                                Select Case intBookViewType
                                    Case Constants.BuildingViewType.Buildings
                                        If tabComboBox.TabPages.Contains(tabAreas) Then tabComboBox.SelectedTab = tabAreas
                                    Case Constants.BuildingViewType.Areas
                                        If tabComboBox.TabPages.Contains(tabViews) Then tabComboBox.SelectedTab = tabViews
                                    Case Constants.BuildingViewType.Views
                                        tabComboBox.SelectedTab = tabBuildings
                                End Select
                                dgvComboBoxList.SelectItem(gintSelectedBuildings(0))
                            End If
                        End If
                        ' SelectBuilding turns the single ticked ID into an ID and labelled
                        ' Description on the combos, just as in single mode, and closes the form.
                        SelectBuilding()
                    End If
                End If
                ' With zero or several IDs the combos receive the list itself plus either
                ' "(multiple)" or whatever Description is already held.
                If gintSelectedBuildings.Count <> 1 Then
                    If cboMenuComboBox IsNot Nothing Then
                        cboMenuComboBox.SelectedBuildings = gintSelectedBuildings
                        cboMenuComboBox.Description = strDescription
                    End If
                    If cboBuildingComboBox IsNot Nothing Then
                        cboBuildingComboBox.SelectedBuildings = gintSelectedBuildings
                        cboBuildingComboBox.Description = strDescription
                    End If
                End If
            End If
            Me.Close()
            ' Update events are raised here only in check-box mode; in single mode losing focus
            ' just closes and leaves the combos unchanged.
            If blnCheckBoxes Then
                If cboMenuComboBox IsNot Nothing Then cboMenuComboBox.RaiseUpdateEvent()
                If cboBuildingComboBox IsNot Nothing Then cboBuildingComboBox.RaiseUpdateEvent()
            End If
        End If
    End Sub

    Private Sub dgvComboBoxList_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvComboBoxList.KeyUp
        ' Enter commits the highlighted row like a mouse release, in single mode only.
        If Not blnCheckBoxes AndAlso e.KeyCode = Keys.Enter Then SelectBuilding()
    End Sub

#Region "Private Sub SetList()"
    ''' <summary>
    ''' Rebinds the grid to the selected tab's DataView and resizes the form to fit it. Called from
    ''' Load and on every tab change.
    ''' </summary>
    Private Sub SetList()
        Try
            ' Must run before the grid is cleared, or ticks made on the outgoing tab would be
            ' lost.
            If blnCheckBoxes Then SaveSelectedBuildings()

            Dim dvwDataView As DataView = Nothing

            If Me.tabComboBox.SelectedTab Is Me.tabBuildings Then
                dvwDataView = dvwBuildings
                intBookViewType = Constants.BuildingViewType.Buildings
            ElseIf Me.tabComboBox.SelectedTab Is Me.tabViews Then
                dvwDataView = dvwViews
                intBookViewType = Constants.BuildingViewType.Views
            ElseIf tabComboBox.SelectedTab Is tabAreas Then
                dvwDataView = dvwAreas
                intBookViewType = Constants.BuildingViewType.Areas
            End If

            Dim strTheString As String = String.Empty
            Dim sngTheWidth As Single
            Dim grfGraphicsFile As Graphics = Me.CreateGraphics

            ' Widens the form but never narrows it, so the longest Description fits with 20 pixels
            ' of margin.
            If dvwDataView IsNot Nothing Then
                For Each drvRowView As DataRowView In dvwDataView
                    strTheString = drvRowView("Description")
                    sngTheWidth = (grfGraphicsFile.MeasureString(strTheString, Me.Font)).Width
                    ' If the width is greater than the ComboBox, the add to the ComboBox width:
                    If sngTheWidth > Me.Width Then Me.Width = sngTheWidth + 20
                Next
            End If

            ' The tab captions joined with spaces must fit as well, so every tab header stays
            ' readable.
            strTheString = String.Empty
            For Each tpgThisPage As TabPage In tabComboBox.TabPages
                strTheString &= tpgThisPage.Text & " "
            Next
            sngTheWidth = (grfGraphicsFile.MeasureString(strTheString, Me.Font)).Width
            ' If the width is greater than the ComboBox, the add to the ComboBox width:
            If sngTheWidth > Me.Width Then Me.Width = sngTheWidth + 20

            grfGraphicsFile.Dispose()
            grfGraphicsFile = Nothing

            dgvComboBoxList.Clear(True)
            dgvComboBoxList.CheckBoxes = blnCheckBoxes

            If blnCheckBoxes Then
                dgvComboBoxList.ColumnsVisible = 2
            End If

            dgvComboBoxList.DataSource = dvwDataView

            ' Sizing happens only once the grid has a Description column, which needs a bound
            ' DataView.
            If Not dgvComboBoxList.Columns("Description") Is Nothing Then
                dgvComboBoxList.Columns("Description").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

                ' At most eight rows are shown. Below eight, the loop removes one row height per
                ' missing row, leaving rows times row height. Example: 3 rows of 22 pixels give
                ' 176 minus 5 times 22, which is 66, plus the tab control height and 4.
                If dgvComboBoxList.Rows.Count >= 8 Then
                    Me.Height = dgvComboBoxList.Rows(0).Height * 8 + tabComboBox.Height
                Else
                    Dim intOffset As Integer = dgvComboBoxList.Rows(0).Height * 8
                    For intCount As Integer = dgvComboBoxList.Rows.Count To 7
                        intOffset -= dgvComboBoxList.Rows(0).Height
                    Next
                    Me.Height = intOffset + tabComboBox.Height + 4
                End If

                ' Adds back the Done panel's space and re-ticks those remembered IDs that appear
                ' in the newly bound DataView.
                If blnCheckBoxes Then
                    Me.Height += pnlDone.Height
                    SetSelectedBuildings()
                End If


                If dgvComboBoxList.Visible = True Then dgvComboBoxList.Focus()
            End If
        Catch Exc As Exception
            ErrorHandler(Exc)
        End Try
    End Sub
#End Region

#Region "Private Sub SelectBuilding()"
    ''' <summary>
    ''' Commits the grid's selected row. It builds the label for the current tab, sets both combos'
    ''' view type, ID and Description, closes the form and raises their update events. It does
    ''' nothing when no row is selected.
    ''' </summary>
    Private Sub SelectBuilding()
        Try
            If dgvComboBoxList.RowSelected IsNot Nothing Then
                If Me.tabComboBox.SelectedTab Is Me.tabBuildings Then
                    ' Labels are dropped only when the BuildingComboBox sets HideLabels. Otherwise
                    ' the singular building title is put before the text, which is taken from the
                    ' row's first cell.
                    If cboBuildingComboBox IsNot Nothing AndAlso cboBuildingComboBox.HideLabels Then
                        strDescription = CStr(dgvComboBoxList.RowSelected.Cells("Description").Value)
                    Else
                        strDescription = Variables.TELLERASettings.BuildingTitleSingular & ": " & dgvComboBoxList.RowSelected.Cells(0).Value
                    End If
                    intID = CInt(dgvComboBoxList.RowSelected.Cells("ID").Value)
                    If cboMenuComboBox IsNot Nothing Then
                        cboMenuComboBox.BuildingViewType = Constants.BuildingViewType.Buildings
                        ' A combo is rebound to this tab's DataView only when intBookViewType
                        ' names another view type, so that its items match the chosen ID.
                        If intBookViewType <> Constants.BuildingViewType.Buildings Then
                            cboMenuComboBox.DataSource = dvwBuildings
                            cboMenuComboBox.DisplayMember = "Description"
                            cboMenuComboBox.ValueMember = "ID"
                        End If
                    End If
                    If cboBuildingComboBox IsNot Nothing Then
                        cboBuildingComboBox.BuildingViewType = Constants.BuildingViewType.Buildings
                        If intBookViewType <> Constants.BuildingViewType.Buildings Then
                            cboBuildingComboBox.DataSource = dvwBuildings
                            cboBuildingComboBox.DisplayMember = "Description"
                            cboBuildingComboBox.ValueMember = "ID"
                        End If
                    End If

                ElseIf Me.tabComboBox.SelectedTab Is Me.tabViews Then
                    If cboBuildingComboBox IsNot Nothing AndAlso cboBuildingComboBox.HideLabels Then
                        strDescription = CStr(dgvComboBoxList.RowSelected.Cells("Description").Value)
                    Else
                        strDescription = "View: " & dgvComboBoxList.RowSelected.Cells("Description").Value
                    End If
                    intID = CInt(dgvComboBoxList.RowSelected.Cells("ID").Value)
                    If cboMenuComboBox IsNot Nothing Then
                        cboMenuComboBox.BuildingViewType = Constants.BuildingViewType.Views
                        If intBookViewType <> Constants.BuildingViewType.Views Then
                            cboMenuComboBox.DataSource = dvwViews
                            cboMenuComboBox.DisplayMember = "Description"
                            cboMenuComboBox.ValueMember = "ID"
                        End If
                    End If
                    If cboBuildingComboBox IsNot Nothing Then
                        cboBuildingComboBox.BuildingViewType = Constants.BuildingViewType.Views
                        If intBookViewType <> Constants.BuildingViewType.Views Then
                            cboBuildingComboBox.DataSource = dvwViews
                            cboBuildingComboBox.DisplayMember = "Description"
                            cboBuildingComboBox.ValueMember = "ID"
                        End If
                    End If
                ElseIf tabComboBox.SelectedTab Is tabAreas Then

                    If cboBuildingComboBox IsNot Nothing AndAlso cboBuildingComboBox.HideLabels Then
                        strDescription = CStr(dgvComboBoxList.RowSelected.Cells("Description").Value)
                    Else
                        strDescription = Variables.TELLERASettings.AreaTitleSingular & ": " & dgvComboBoxList.RowSelected.Cells("Description").Value
                    End If

                    intID = CInt(dgvComboBoxList.RowSelected.Cells("ID").Value)

                    If cboMenuComboBox IsNot Nothing Then
                        cboMenuComboBox.BuildingViewType = Constants.BuildingViewType.Areas
                        If intBookViewType <> Constants.BuildingViewType.Areas Then
                            cboMenuComboBox.DataSource = dvwAreas
                            cboMenuComboBox.DisplayMember = "Description"
                            cboMenuComboBox.ValueMember = "ID"
                        End If
                    End If
                    If cboBuildingComboBox IsNot Nothing Then
                        cboBuildingComboBox.BuildingViewType = Constants.BuildingViewType.Areas
                        If intBookViewType <> Constants.BuildingViewType.Areas Then
                            cboBuildingComboBox.DataSource = dvwAreas
                            cboBuildingComboBox.DisplayMember = "Description"
                            cboBuildingComboBox.ValueMember = "ID"
                        End If
                    End If
                End If
                ' Cuts the text two characters at a time until it is narrower than the
                ' MenuComboBox, measured in this form's font.
                If cboMenuComboBox IsNot Nothing Then
                    Dim grfGraphicsFile As Graphics = Me.CreateGraphics
                    While (grfGraphicsFile.MeasureString(strDescription, Me.Font)).Width >= cboMenuComboBox.Width
                        strDescription = strDescription.Substring(0, strDescription.Length - 2)
                    End While
                    grfGraphicsFile.Dispose()
                    grfGraphicsFile = Nothing
                End If
                If cboMenuComboBox IsNot Nothing Then
                    cboMenuComboBox.ID = intID
                    cboMenuComboBox.Description = strDescription
                End If
                If cboBuildingComboBox IsNot Nothing Then
                    cboBuildingComboBox.ID = intID
                    cboBuildingComboBox.Description = strDescription
                End If
                ' Closes before raising the update events, so handlers see the new ID and
                ' Description after the list is gone.
                Me.Close()
                If cboMenuComboBox IsNot Nothing Then cboMenuComboBox.RaiseUpdateEvent()
                If cboBuildingComboBox IsNot Nothing Then cboBuildingComboBox.RaiseUpdateEvent()
            End If
        Catch Exc As Exception
            ErrorHandler(Exc)
        End Try
    End Sub

#End Region

#Region "Private Sub SaveSelectedBuildings()"
    ''' <summary>
    ''' Merges the current grid's ticks into gintSelectedBuildings. Ticked IDs are added only once,
    ''' unticked ones are removed, and IDs from other tabs are left alone. EditedFormattedValue is
    ''' read so a box still being edited counts as it is shown.
    ''' </summary>
    Private Sub SaveSelectedBuildings()
        Try
            For Each dgvr As DataGridViewRow In dgvComboBoxList.Rows
                If CBool(dgvr.Cells("Checked").EditedFormattedValue) Then
                    If Not gintSelectedBuildings.Contains(CInt(dgvr.Cells("ID").Value)) Then
                        gintSelectedBuildings.Add(CInt(dgvr.Cells("ID").Value))
                    End If
                Else
                    gintSelectedBuildings.Remove(CInt(dgvr.Cells("ID").Value))
                End If
            Next
        Catch Exc As Exception
            ErrorHandler(Exc)
        End Try
    End Sub
#End Region

#Region "Private Sub SetSelectedBuildings()"
    ''' <summary>
    ''' Runs after each rebind: ticks every row whose ID is in gintSelectedBuildings and clears the
    ''' rest.
    ''' </summary>
    Private Sub SetSelectedBuildings()
        Try
            For Each dgvr As DataGridViewRow In dgvComboBoxList.Rows
                If gintSelectedBuildings.Contains(CInt(dgvr.Cells("ID").Value)) Then
                    dgvr.Cells("Checked").Value = True
                Else
                    dgvr.Cells("Checked").Value = False
                End If
            Next
        Catch Exc As Exception
            ErrorHandler(Exc)
        End Try
    End Sub
#End Region
End Class
