' Lets a user move the rows of one shared DataView between an Available grid, a Selected grid and
' an optional Pre-selected grid, and can optionally order the selected rows by a sequence column.
' Each row's list is held in its Selected column as a ListType value, next to an Active flag.
' Moving an item only rewrites that column in dvwItems; FillItems then rebuilds the three grids
' from fresh copies of the table, filtered by the filter strings. The move, sequence and property
' code all reuse dvwItems.RowFilter as a working cursor, so after any call it holds whatever that
' call last set. Items must be assigned before Initialize can do anything, and the first fill that
' succeeds marks the control as loaded.
Imports TELLERA.Common.Globals.Functions

<Global.System.Drawing.ToolboxBitmap("C:\dev\TELLERA .NET\TELLERA.ico")> _
Public Class Picker
    Inherits System.Windows.Forms.UserControl
#Region "Declares"
    ''' <summary>
    ''' When True, MoveItems and MovePreSelectedItems return at once, and ButtonControl keeps the
    ''' add and remove buttons disabled.
    ''' </summary>
    Private blnLockSelection As Boolean ' lock selected flag
    ''' <summary>
    ''' Set by the first FillItems that completes. From then on Initialize exits early, and
    ''' assigning Items refills the grids instead of initializing.
    ''' </summary>
    Private blnLoaded As Boolean
    ''' <summary>
    ''' When True, MoveItems wraps each moved ID in single quotes inside the ID In (...) filter,
    ''' giving 'A1','B2' instead of 4,7.
    ''' </summary>
    Private blnNonNumericIDColumn As Boolean ' IDs are not numeric
    ''' <summary>
    ''' The caller's view. Its table holds the list state of every item, and it is the only place
    ''' that moves and resequencing write to.
    ''' </summary>
    Private dvwItems As DataView ' items
    ''' <summary>
    ''' Row filters over the Selected column. AddAll matches every active row that is not
    ''' pre-selected, so rows already selected match too. RemoveAll matches every row that is not
    ''' pre-selected. The PreSelected variants likewise leave out Selected rows, and
    ''' PreSelectedSelected matches selected and pre-selected rows together. Each filter is exposed
    ''' through a property, so a host can change what each list and button acts on.
    ''' </summary>
    Private strFilterAvailable As String = "Selected = " & CType(Constants.ListType.Available, String) & " AND Active <> 0"
    Private strFilterSelected As String = "Selected = " & CType(Constants.ListType.Selected, String)
    Private strFilterPreSelected As String = "Selected = " & CType(Constants.ListType.PreSelected, String) & " AND Active <> 0"
    Private strFilterAddAll As String = "Selected <> " & CType(Constants.ListType.PreSelected, String) & " AND Active <> 0"
    Private strFilterRemoveAll As String = "Selected <> " & CType(Constants.ListType.PreSelected, String)
    Private strFilterPreSelectedRemoveAll As String = "Selected <> " & CType(Constants.ListType.Selected, String)
    Private strFilterPreSelectedAddAll As String = "Selected <> " & CType(Constants.ListType.Selected, String) & " AND Active <> 0"
    Private strFilterPreSelectedSelected As String = "Selected <> " & CType(Constants.ListType.Available, String)
    Private strSelectedHeaderText As String = "Selected" ' the headertext of the selected listbox
    Private strSequenceColumnName As String = "Sequence" ' the name of the selected sequence column
    Private strPreselectedHeaderText As String ' the headertext of the selected listbox
    Private blnAllowAddAll As Boolean = True
    Private blnAllowRemoveAll As Boolean = True
    Private blnSuppressSequenceTxtChange As Boolean = False
    Private blnShowInactive As Boolean
    Private blnPreSelectedItemsSelectable As Boolean
    Private blnPreSelectedItemsUnselectableOnly As Boolean
    Private blnSequenceSelectedItems As Boolean
    Private blnSequenceSelectedItemsTextBox As Boolean
    Private blnSequenceInputTimerFlag As Boolean
    Private blnRoomFeatures As Boolean
    Private intParentType As ParentType
    ''' <summary>
    ''' -9999 means no ID column was set. The ID is then read from the cell whose index equals the
    ''' grid's ColumnsVisible, for example cell 2 when ColumnsVisible is 2.
    ''' </summary>
    Private intAvailableIDColumn As Integer = -9999
    Private intSelectedIDColumn As Integer = -9999
    ''' <summary>
    ''' Lowest sequence number. Renumbering after a move starts here, and typed sequence values
    ''' below it are rejected.
    ''' </summary>
    Private intSequenceBaseIndex As Integer = 0
    ''' <summary>
    ''' One pending sequence change: a row ID plus its new value. Resequencing collects these first
    ''' and writes them afterwards, one ID filter at a time.
    ''' </summary>
    Private Structure stcSequence
        Public ID As Integer
        Public Sequence As Integer
    End Structure

#Region " Events "
    ''' <summary>
    ''' Raised after a move or a button resequence, once the grids have been refilled.
    ''' </summary>
    Public Event Updated()
    Public Event Filled()
    ''' <summary>
    ''' Raised for selection changes in the Selected grid and, once Initialize has hooked it, the
    ''' Pre-selected grid.
    ''' </summary>
    Public Event SelectedSelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
#End Region
#End Region

#Region " Properties "
    Public Property NonNumericIDColumn() As Boolean
        Get
            Return blnNonNumericIDColumn
        End Get
        Set(ByVal Value As Boolean)
            blnNonNumericIDColumn = Value
        End Set
    End Property

    ''' <summary>
    ''' MoveItems also combines this filter with the chosen IDs on Add, so rows outside it are never
    ''' added even when they are chosen.
    ''' </summary>
    Public Property FilterAvailable() As String
        Get
            Return strFilterAvailable
        End Get
        Set(ByVal Value As String)
            strFilterAvailable = Value
        End Set
    End Property

    ''' <summary>
    ''' Used for the Selected grid, for SelectedItems and as the base of single removals.
    ''' </summary>
    Public Property FilterSelected() As String
        Get
            Return strFilterSelected
        End Get
        Set(ByVal Value As String)
            strFilterSelected = Value
        End Set
    End Property

    Public Property FilterPreselected() As String
        Get
            Return strFilterPreSelected
        End Get
        Set(ByVal Value As String)
            strFilterPreSelected = Value
        End Set
    End Property

    Public Property PreSelectedHeaderText() As String
        Get
            Return strPreselectedHeaderText
        End Get
        Set(ByVal Value As String)
            strPreselectedHeaderText = Value
        End Set
    End Property
    ''' <summary>
    ''' Shows the Pre-selected buttons. Items then returns selected and pre-selected rows together,
    ''' and Available double-click no longer adds to Selected.
    ''' </summary>
    Public Property PreSelectedItemsSelectable() As Boolean
        Get
            Return blnPreSelectedItemsSelectable
        End Get
        Set(ByVal Value As Boolean)
            blnPreSelectedItemsSelectable = Value
        End Set
    End Property
    ''' <summary>
    ''' Pre-selected items can only be removed: Initialize hides the pre-select add button, and
    ''' FillItems hides the pre-select add-all panel.
    ''' </summary>
    Public Property PreSelectedItemsUnselectableOnly() As Boolean
        Get
            Return blnPreSelectedItemsUnselectableOnly
        End Get
        Set(ByVal value As Boolean)
            blnPreSelectedItemsUnselectableOnly = value
        End Set
    End Property

    Public Property SelectedHeaderText() As String
        Get
            Return strSelectedHeaderText
        End Get
        Set(ByVal Value As String)
            strSelectedHeaderText = Value
        End Set
    End Property

    Public Property FilterAddAll() As String
        Get
            Return strFilterAddAll
        End Get
        Set(ByVal Value As String)
            strFilterAddAll = Value
        End Set
    End Property

    Public Property FilterPreSelectedAddAll() As String
        Get
            Return strFilterPreSelectedAddAll
        End Get
        Set(value As String)
            strFilterPreSelectedAddAll = value
        End Set
    End Property

    Public Property FilterPreSelectedSelected() As String
        Get
            Return strFilterPreSelectedSelected
        End Get
        Set(value As String)
            strFilterPreSelectedSelected = value
        End Set
    End Property

    Public Property FilterRemoveAll() As String
        Get
            Return strFilterRemoveAll
        End Get
        Set(ByVal Value As String)
            strFilterRemoveAll = Value
        End Set
    End Property

    Public Property AllowAddAll() As Boolean
        Get
            Return blnAllowAddAll
        End Get
        Set(ByVal value As Boolean)
            blnAllowAddAll = value
        End Set
    End Property

    Public Property AllowRemoveAll() As Boolean
        Get
            Return blnAllowRemoveAll
        End Get
        Set(ByVal value As Boolean)
            blnAllowRemoveAll = value
        End Set
    End Property

    ''' <summary>
    ''' Getting Items rewrites the shared RowFilter, so the caller sees only chosen rows: Selected
    ''' ones, plus pre-selected ones when a pre-select mode is on.
    ''' </summary>
    Public Property Items() As DataView
        Get
            If Not dvwItems Is Nothing Then
                If blnPreSelectedItemsSelectable OrElse blnPreSelectedItemsUnselectableOnly Then
                    dvwItems.RowFilter = strFilterPreSelectedSelected
                Else
                    dvwItems.RowFilter = strFilterSelected
                End If
            End If
            Return dvwItems
        End Get
        Set(ByVal Value As DataView)
            dvwItems = Value
            ' Before the control has loaded this runs Initialize, which needs the view. After that
            ' the grids are simply refilled from the new view.
            If Not blnLoaded Then Initialize() Else FillItems()
        End Set
    End Property

    Public ReadOnly Property SelectedItems() As DataView
        Get
            ' Unlike Items, this never includes pre-selected rows.
            If Not dvwItems Is Nothing Then dvwItems.RowFilter = strFilterSelected
            Return dvwItems
        End Get
    End Property

    Public Property LockSelection() As Boolean
        Get
            Return blnLockSelection
        End Get
        Set(ByVal Value As Boolean)
            blnLockSelection = Value
            ' Re-evaluates the add and remove buttons at once, so locking disables them
            ' immediately.
            ButtonControl()
        End Set
    End Property

    Public ReadOnly Property Selected() As Boolean
        Get
            ' Reads the grid, so the result reflects the last FillItems rather than the current
            ' RowFilter.
            If dgvSelected.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Public Property AvailableColumnsVisible() As Integer
        Get
            Return dgvAvailable.ColumnsVisible
        End Get
        Set(ByVal multiColumn As Integer)
            ' Changing the visible-column count runs Clear(True) on the grid first; setting the
            ' same count leaves it untouched.
            If dgvAvailable.ColumnsVisible <> multiColumn Then dgvAvailable.Clear(True)
            dgvAvailable.ColumnsVisible = multiColumn
        End Set
    End Property

    Public Property SelectedColumnsVisible() As Integer
        Get
            Return dgvSelected.ColumnsVisible
        End Get
        Set(ByVal multiColumn As Integer)
            ' Same rule as AvailableColumnsVisible, applied to the Selected grid.
            If dgvSelected.ColumnsVisible <> multiColumn Then dgvSelected.Clear(True)
            dgvSelected.ColumnsVisible = multiColumn
        End Set
    End Property

    Public Property ShowInactive() As Boolean
        Get
            Return blnShowInactive
        End Get
        Set(ByVal value As Boolean)
            blnShowInactive = value
            ' The check box is only shown when this is on. While it is shown and unticked,
            ' FillItems and AddAll hide inactive rows.
            chkShowInactive.Visible = value
        End Set
    End Property

    Public Property ItemParentType() As ParentType
        Get
            Return intParentType
        End Get
        Set(ByVal Value As ParentType)
            intParentType = Value
        End Set
    End Property

    ''' <summary>
    ''' Left at -9999, the ID is taken from the cell at index ColumnsVisible.
    ''' </summary>
    Public Property AvailableIDColumn() As Integer
        Get
            Return intAvailableIDColumn
        End Get
        Set(ByVal value As Integer)
            intAvailableIDColumn = value
        End Set
    End Property

    Public Property SelectedIDColumn() As Integer
        Get
            Return intSelectedIDColumn
        End Get
        Set(ByVal value As Integer)
            intSelectedIDColumn = value
        End Set
    End Property

    ''' <summary>
    ''' Shows the sequence panel and numbers selected rows. The table needs a column named by
    ''' SequenceColumnName.
    ''' </summary>
    Public Property SequenceSelectedItems() As Boolean
        Get
            Return blnSequenceSelectedItems
        End Get
        Set(ByVal Value As Boolean)
            blnSequenceSelectedItems = Value
        End Set
    End Property

    ''' <summary>
    ''' Sequence Selected Item using a textbox not up and down buttons.
    ''' </summary>
    Public Property SequenceSelectedItemsTextBox() As Boolean
        Get
            Return blnSequenceSelectedItemsTextBox
        End Get
        Set(ByVal Value As Boolean)
            blnSequenceSelectedItemsTextBox = Value
        End Set
    End Property

    ''' <summary>
    ''' Names the column written by moves and resequencing; it also leads the Selected grid's sort.
    ''' </summary>
    Public Property SequenceColumnName() As String
        Get
            Return strSequenceColumnName
        End Get
        Set(ByVal value As String)
            strSequenceColumnName = value
        End Set
    End Property

    ''' <summary>
    ''' Start value for renumbering and the minimum accepted in the sequence text box.
    ''' </summary>
    Public Property SequenceBaseIndex() As Integer
        Get
            Return intSequenceBaseIndex
        End Get
        Set(ByVal value As Integer)
            intSequenceBaseIndex = value
        End Set
    End Property

    Public ReadOnly Property AvailableDataGridView() As DataGridView
        Get
            Return dgvAvailable
        End Get
    End Property

    Public ReadOnly Property SelectedDataGridView() As DataGridView
        Get
            Return dgvSelected
        End Get
    End Property

    Public ReadOnly Property PreselectedItemsExist() As Boolean
        Get
            ' FillItems expands the Pre-selected pane only when pre-selected rows exist or a
            ' pre-select mode is on.
            Return Not SplitContainer2.Panel2Collapsed
        End Get
    End Property

    Public Property RoomFeatures() As Boolean
        Get
            Return blnRoomFeatures
        End Get
        Set(ByVal value As Boolean)
            blnRoomFeatures = value
        End Set
    End Property

    ''' <summary>
    ''' Last resource ID returned by the parent form while adding a resource-tied row in
    ''' room-feature mode. 0 means none was found and that row was not moved.
    ''' </summary>
    Private intRoomFeatureResourceID As Integer
    Public ReadOnly Property RoomFeatureResourceID() As Integer
        Get
            Return intRoomFeatureResourceID
        End Get
    End Property

    Private intCategoryBuildingID As Integer
    Public WriteOnly Property CategoryBuildingID() As Integer
        Set(ByVal value As Integer)
            intCategoryBuildingID = value
            ' Reloads the category list at once: 0 lists all categories, and any other value lists
            ' only that building's categories.
            SetCategories()
        End Set
    End Property

#End Region

#Region "Enumerations"
    ''' <summary>
    ''' pnlParent is shown only for Category, since every other member compares equal to None.
    ''' </summary>
    Public Enum ParentType
        None
        Category
        ' Names the other parts' forms use; only Category has a parent list to filter by.
        [NotSet] = None
        [General] = None
        [All] = None
        [FromNumericColumn] = None
        [Building] = None
        [Sites] = None
        [Campus] = None
        [CampusDomain] = None
    End Enum
#End Region

#Region " CONTROL EVENT LOGIC "
    Private Sub Picker_Load(ByVal Sender As Object, ByVal EventArgs As System.EventArgs) Handles MyBase.Load
        ' Initialize does nothing until Items has been assigned, so a host may also assign Items
        ' after load.
        Initialize()
    End Sub

    ''' <summary>
    ''' Shared by the Available and Selected grids and, after Initialize, the Pre-selected grid.
    ''' Every change refreshes the buttons, but only changes from the Selected and Pre-selected
    ''' grids are forwarded to the host.
    ''' </summary>
    Private Sub dgvAvailable_SelectionChanged(ByVal Sender As Object, ByVal EventArgs As System.EventArgs) Handles dgvAvailable.SelectionChanged, dgvSelected.SelectionChanged
        ButtonControl()
        If Sender Is dgvSelected OrElse Sender Is dgvPreSelected Then
            RaiseEvent SelectedSelectionChanged(Sender, EventArgs)
        End If

        ' In typed-sequence mode the text box mirrors the sequence of the single chosen row. It is
        ' cleared when zero or several rows are chosen.
        If Sender Is dgvSelected And SequenceSelectedItemsTextBox Then
            FillSequenceItemsTextBox()
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking the Available grid also adds, unless Initialize removed this handler for
    ''' pre-select mode.
    ''' </summary>
    Private Sub btnAddSelected_Click(ByVal Sender As Object, ByVal EventArgs As System.EventArgs) Handles btnAddSelected.Click, dgvAvailable.DoubleClick
        MoveItems(Constants.ListAction.Add)
    End Sub

    Private Sub btnAddAll_Click(ByVal Sender As Object, ByVal EventArgs As System.EventArgs) Handles btnAddAll.Click
        MoveItems(Constants.ListAction.AddAll)
    End Sub

    Private Sub btnRemoveAll_Click(ByVal Sender As Object, ByVal EventArgs As System.EventArgs) Handles btnRemoveAll.Click
        MoveItems(Constants.ListAction.RemoveAll)
    End Sub

    Private Sub btnRemoveSelected_Click(ByVal Sender As Object, ByVal EventArgs As System.EventArgs) Handles btnRemoveSelected.Click, dgvSelected.DoubleClick
        MoveItems(Constants.ListAction.Remove)
    End Sub

    ''' <summary>
    ''' Initialize also wires this to the parent combo's commit and validation events, so a category
    ''' change refills the grids through here.
    ''' </summary>
    Private Sub chkShowInactive_CheckedChanged(ByVal Sender As Object, ByVal EventArgs As System.EventArgs) Handles chkShowInactive.CheckedChanged
        Try
            ' In Category mode a combo with no value raises an error through ErrorHandler, and the
            ' grids are not refilled.
            If Sender Is cboParent Then
                Select Case intParentType
                    Case ParentType.Category
                        If cboParent.CheckValueSelected = Constants.EMSIDNothing Then Throw New Exception("Category is required.", TELLERA.Common.Globals.Variables.TELLERAException)
                End Select
            End If
            FillItems()
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub

    Private Sub btnPreSelectedAddAll_Click(ByVal Sender As Object, ByVal EventArgs As System.EventArgs) Handles btnPreSelectedAddAll.Click
        MovePreSelectedItems(Constants.ListAction.AddAll)
    End Sub

    Private Sub btnPreSelectedAddSelected_Click(ByVal Sender As Object, ByVal EventArgs As System.EventArgs) Handles btnPreSelectedAddSelected.Click
        MovePreSelectedItems(Constants.ListAction.Add)
    End Sub

    Private Sub btnPreSelectedRemoveAll_Click(ByVal Sender As Object, ByVal EventArgs As System.EventArgs) Handles btnPreSelectedRemoveAll.Click
        MovePreSelectedItems(Constants.ListAction.RemoveAll)
    End Sub

    Private Sub btnPreSelectedRemoveSelected_Click(ByVal Sender As Object, ByVal EventArgs As System.EventArgs) Handles btnPreSelectedRemoveSelected.Click, dgvPreSelected.DoubleClick
        MovePreSelectedItems(Constants.ListAction.Remove)
    End Sub

    Private Sub btnMoveUp_Click(ByVal Sender As Object, ByVal EventArgs As System.EventArgs) Handles btnMoveUp.Click
        ResequenceItems(True)
    End Sub

    Private Sub btnMoveDown_Click(ByVal Sender As Object, ByVal EventArgs As System.EventArgs) Handles btnMoveDown.Click
        ResequenceItems(False)
    End Sub

    Private Sub Picker_VisibleChanged(ByVal Sender As Object, ByVal EventArgs As System.EventArgs) Handles Me.VisibleChanged
        Try
            ' Column widths are recalculated only when the control sits directly on a TabPage.
            If TypeOf Me.Parent Is TabPage Then
                dgvAvailable.SetLastColumnWidth()
                dgvSelected.SetLastColumnWidth()
                If dgvPreSelected.Visible Then dgvPreSelected.SetLastColumnWidth()
            End If

        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub

    Private Sub txtSequenceTextBox_TextChanged(ByVal Sender As Object, ByVal EventArgs As System.EventArgs) Handles txtSequenceTextBox.TextChanged
        ' Debounce. The first real change sets the flag and starts the 300 ms timer, and later
        ' keystrokes do not restart it. Resequencing therefore runs 300 ms after the first change,
        ' using whatever text is there by then. Empty text and text written by
        ' UpdateSequenceTextWithOutEvent start nothing.
        If txtSequenceTextBox.Text <> String.Empty AndAlso Not blnSuppressSequenceTxtChange AndAlso Not blnSequenceInputTimerFlag AndAlso Not blnSequenceInputTimerFlag = True Then
            blnSequenceInputTimerFlag = True
            tmrSequence.Start()
        End If
    End Sub

#Region " Sequence Timer "
    Private Sub SequenceTimer_Elapsed() Handles tmrSequence.Tick
        ' Clearing the flag before resequencing lets the next keystroke start a new cycle.
        blnSequenceInputTimerFlag = False
        tmrSequence.Stop()
        ResequenceItemsByTextChange()
    End Sub
#End Region
#End Region

#Region " CONTROL METHODS "
    ''' <summary>
    ''' Runs only at run time, once, and only when a view is present. Because it exits in the
    ''' designer or without Items, both Picker_Load and the Items setter call it. It sets up the
    ''' pre-select panel, shows the optional parts, loads categories and does the first fill.
    ''' </summary>
    Private Sub Initialize()
        If blnLoaded Then Exit Sub
        If Me.DesignMode Then Exit Sub
        If dvwItems Is Nothing Then Exit Sub

        ' Debounce delay for typed sequence numbers.
        tmrSequence.Interval = 300

        dgvAvailable.PickerName = Me.Name
        dgvSelected.PickerName = Me.Name
        dgvPreSelected.PickerName = Me.Name

        'Show preselect buttons if necessary
        If blnPreSelectedItemsSelectable OrElse blnPreSelectedItemsUnselectableOnly Then
            pnlPreSelectedButtons.Visible = True
            'Hide add button if unselectable only
            If blnPreSelectedItemsUnselectableOnly Then
                btnPreSelectedAddSelected.Visible = False
                ' The remove button takes the hidden add button's place, and its panel shrinks to
                ' the height of a single-button panel.
                btnPreSelectedRemoveSelected.Top = btnPreSelectedAddSelected.Top
                pnlPreSelectedAddRemoveSelected.Height = pnlPreSelectedAddAll.Height
            End If

            ' Set color of dgvPreSelected datagridview
            dgvPreSelected.BackgroundColor = System.Drawing.SystemColors.Window

            dgvPreSelected.ColumnHeadersDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window

            dgvPreSelected.DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window

            dgvPreSelected.DefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.Highlight
            dgvPreSelected.DefaultCellStyle.SelectionForeColor = System.Drawing.SystemColors.HighlightText

            ' In pre-select mode, double-clicking an Available row no longer adds it to Selected.
            ' In unselectable-only mode the handler stays.
            If Not blnPreSelectedItemsUnselectableOnly Then RemoveHandler dgvAvailable.DoubleClick, AddressOf btnAddSelected_Click

            'Listen for selectionchanged on PreSelect
            AddHandler dgvPreSelected.SelectionChanged, AddressOf dgvAvailable_SelectionChanged

        End If

        chkShowInactive.Visible = blnShowInactive
        pnlParent.Visible = intParentType <> ParentType.None
        pnlSequence.Visible = blnSequenceSelectedItems

        SetCategories()

        FillItems()

        ''--If the sequencing buttons are active, set them according to selected items.
        If blnSequenceSelectedItems Then EnableSequenceButtons()

        ''-- Show the text box so the user can manually enter the sequence number.
        If blnSequenceSelectedItemsTextBox Then
            lblSequenceTextBox.Visible = True
            txtSequenceTextBox.Visible = True
        End If

        ' Hooked after the categories are loaded and the first fill is done. Once blnLoaded is
        ' set, Initialize exits early and does not add these handlers again.
        AddHandler cboParent.SelectionChangeCommitted, AddressOf chkShowInactive_CheckedChanged
        AddHandler cboParent.SelectedValueValidated, AddressOf chkShowInactive_CheckedChanged
    End Sub

    ''' <summary>
    ''' Only Category mode loads the parent combo. The building ID set through CategoryBuildingID
    ''' chooses between all categories and that building's categories.
    ''' </summary>
    Private Sub SetCategories()
        Select Case intParentType
            Case ParentType.Category
                lblParent.Text = "Category:"
                If intCategoryBuildingID = 0 Then
                    cboParent.DataSource = List.Categories(Constants.EMSIDNothing, True, True, True, False, False, False, False, True, False)
                Else
                    cboParent.DataSource = List.BuildingCategories(intCategoryBuildingID, True)
                End If

                ' Default display is "Select Section" instead of "All Sections"
                cboParent.SelectNothing()
        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds all three grids, each with its own filter and sort, so the grids hold snapshots and
    ''' do not depend on dvwItems' RowFilter. The move and sequence methods write to dvwItems and
    ''' then call this to show the result.
    ''' </summary>
    Public Sub FillItems()
        Try
            ' Table.Copy gives each grid an independent table, so filtering one grid cannot
            ' disturb the others or dvwItems.
            Dim dv As New DataView(dvwItems.Table.Copy)
            Dim dvSelected As New DataView(dvwItems.Table.Copy)
            Dim dvPreSelected As New DataView(dvwItems.Table.Copy)

            ' The add-all and remove-all panels follow the Allow flags, and the pre-select add-all
            ' panel is also hidden in unselectable-only mode.
            pnlAddAll.Visible = blnAllowAddAll
            pnlRemoveAll.Visible = blnAllowRemoveAll
            pnlPreSelectedAddAll.Visible = blnAllowAddAll AndAlso Not blnPreSelectedItemsUnselectableOnly
            pnlPreSelectedRemoveAll.Visible = blnAllowRemoveAll

            dv.RowFilter = strFilterAvailable
            dv.Sort = dvwItems.Sort
            ' While the Show inactive check box is in use, inactive rows stay hidden until it is
            ' ticked.
            If blnShowInactive AndAlso Not chkShowInactive.Checked Then dv.RowFilter += " AND Active <> 0"

            Select Case intParentType
                Case ParentType.Category
                    ' Category filter, applied when the combo reports no value or its
                    ' SelectedValue is anything but -1. The combo's checked value is used as the
                    ' CategoryID.
                    If cboParent.CheckValueSelected = Constants.EMSIDNothing OrElse Not cboParent.SelectedValue = -1 Then
                        dv.RowFilter &= " AND CategoryID = " & cboParent.CheckValueSelected
                    End If
                Case Else
                    ' Without a category parent, an empty combo is set to -1.
                    If cboParent.CheckValueSelected = Constants.EMSIDNothing Then cboParent.SelectedValue = -1
            End Select

            dgvAvailable.DataSource = dv
            ' The header carries the row count, for example Available (12).
            dgvAvailable.Columns(0).HeaderText = "Available (" & dgvAvailable.Rows.Count & ")"
            ' Auto-sizes the first column only for multi-column grids whose column layout was not
            ' saved.
            If dgvAvailable.ColumnsVisible > 1 AndAlso Not dgvAvailable.ColumnsSaved Then dgvAvailable.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

            dvSelected.RowFilter = strFilterSelected
            ' With sequencing, the sequence column leads the sort: a view sorted by Description
            ' becomes Sequence,Description. A sort that already starts with Sequence, is kept as
            ' it is.
            If blnSequenceSelectedItems AndAlso Not dvwItems.Sort.StartsWith(SequenceColumnName & ",") Then
                dvSelected.Sort = SequenceColumnName & "," & dvwItems.Sort
            Else
                dvSelected.Sort = dvwItems.Sort
            End If
            dgvSelected.DataSource = dvSelected
            dgvSelected.Columns(0).HeaderText = strSelectedHeaderText & " (" & dgvSelected.Rows.Count & ")"
            If dgvSelected.ColumnsVisible > 1 AndAlso Not dgvSelected.ColumnsSaved Then dgvSelected.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

            dvPreSelected.RowFilter = strFilterPreSelected
            dvPreSelected.Sort = dvwItems.Sort
            ' The Pre-selected pane opens when it has rows or a pre-select mode is on, and
            ' collapses otherwise. PreselectedItemsExist reads this state.
            If dvPreSelected.Count > 0 OrElse blnPreSelectedItemsSelectable OrElse blnPreSelectedItemsUnselectableOnly Then
                SplitContainer2.Panel2Collapsed = False
                dgvPreSelected.DataSource = dvPreSelected
                dgvPreSelected.Columns(0).HeaderText = strPreselectedHeaderText & " (" & dgvPreSelected.Rows.Count & ")"
                If dgvPreSelected.ColumnsVisible > 1 AndAlso Not dgvPreSelected.ColumnsSaved Then dgvPreSelected.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            Else
                SplitContainer2.Panel2Collapsed = True
            End If

            ButtonControl()
            RaiseEvent Filled()
            ' Set only when a fill gets this far, so a fill that throws leaves the control
            ' unloaded.
            blnLoaded = True

            ' After rebinding, no row is chosen in the Available or Selected grid.
            dgvAvailable.ClearSelection()
            dgvSelected.ClearSelection()
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each single-item button needs at least one chosen row in its source grid and no lock. The
    ''' pre-select add button reads the Available grid, like the normal add button.
    ''' </summary>
    Private Sub ButtonControl()
        Try
            If Me.DesignMode Then Exit Sub

            btnAddSelected.Enabled = dgvAvailable.SelectedRows.Count > 0 AndAlso Not blnLockSelection
            btnRemoveSelected.Enabled = dgvSelected.SelectedRows.Count > 0 AndAlso Not blnLockSelection
            btnPreSelectedAddSelected.Enabled = dgvAvailable.SelectedRows.Count > 0 AndAlso Not blnLockSelection
            btnPreSelectedRemoveSelected.Enabled = dgvPreSelected.SelectedRows.Count > 0 AndAlso Not blnLockSelection
            If blnSequenceSelectedItems Then EnableSequenceButtons()
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub

    ''' <summary>
    ''' Default overload: cancelled rows are moved too.
    ''' </summary>
    Public Sub MoveItems(ByVal intAction As Constants.ListAction)
        MoveItems(intAction, True)
    End Sub

    ''' <summary>
    ''' Turns a button action into a row filter on dvwItems and rewrites the Selected column of
    ''' every matching row. When sequencing is on it then renumbers the Selected rows, and finally
    ''' it refills the grids and raises Updated. With blnSelectCancelStatus False, rows whose
    ''' StatusTypeID is Cancelled stay in their list.
    ''' </summary>
    Public Sub MoveItems(ByVal intAction As Constants.ListAction, ByVal blnSelectCancelStatus As Boolean)
        Try
            If blnLockSelection Then Exit Sub
            If Me.DesignMode Then Exit Sub
            Dim strItems As String = String.Empty
            Dim intListAction As Constants.ListType
            Dim intSequence As Integer
            Dim blnForce As Boolean

            Select Case intAction

                Case Constants.ListAction.Add
                    intListAction = Constants.ListType.Selected
                    ' Collects the chosen rows' IDs as a comma list. Each ID comes from the
                    ' explicit ID column or, when that is -9999, from the cell at index
                    ' ColumnsVisible.
                    For Each dgvrRow As DataGridViewRow In dgvAvailable.SelectedRows
                        If intAvailableIDColumn = -9999 Then
                            If blnNonNumericIDColumn Then
                                strItems &= "'" & dgvrRow.Cells(dgvAvailable.ColumnsVisible).Value & "',"
                            Else
                                strItems &= dgvrRow.Cells(dgvAvailable.ColumnsVisible).Value & ","
                            End If
                        Else
                            If blnNonNumericIDColumn Then
                                strItems &= "'" & dgvrRow.Cells(intAvailableIDColumn).Value & "',"
                            Else
                                strItems &= dgvrRow.Cells(intAvailableIDColumn).Value & ","
                            End If
                        End If
                    Next
                    ' Drops the trailing comma. With no selected row there is nothing to move.
                    If strItems = String.Empty Then Exit Sub
                    strItems = Mid(strItems, 1, strItems.Length - 1)


                    ' The Available filter keeps inactive rows and rows in other lists out of the
                    ' move. For example, IDs 4 and 7 give <available filter> AND ID In (4,7).
                    If strFilterAvailable <> String.Empty Then
                        strItems = strFilterAvailable & " AND ID In (" & strItems & ")"
                    Else
                        strItems = "ID In (" & strItems & ")"
                    End If


                    '--if blnSequence then determine max sequenceindex
                    If blnSequenceSelectedItems Then
                        ' New rows are numbered after the highest sequence in the Selected grid,
                        ' so a maximum of 3 gives 4, 5 and so on. When the maximum equals the base
                        ' index, numbering starts at that value itself; an empty list with base 0
                        ' is one such case. The renumbering below then gives every row its own
                        ' number.
                        For Each dgvrRow As DataGridViewRow In dgvSelected.Rows
                            If dgvrRow.Cells(SequenceColumnName).Value > intSequence Then intSequence = dgvrRow.Cells(SequenceColumnName).Value
                        Next

                        If intSequence <> SequenceBaseIndex Then
                            intSequence = intSequence + 1
                        Else
                            'If you have a default sequence and add nothing before it.
                        End If
                    End If

                Case Constants.ListAction.Remove
                    intListAction = Constants.ListType.Available
                    For Each dgvrRow As DataGridViewRow In dgvSelected.SelectedRows
                        If intSelectedIDColumn = -9999 Then
                            If blnNonNumericIDColumn Then
                                strItems += "'" & dgvrRow.Cells(dgvSelected.ColumnsVisible).Value & "',"
                            Else
                                strItems += dgvrRow.Cells(dgvSelected.ColumnsVisible).Value & ","
                            End If
                        Else
                            If blnNonNumericIDColumn Then
                                strItems += "'" & dgvrRow.Cells(intSelectedIDColumn).Value & "',"
                            Else
                                strItems += dgvrRow.Cells(intSelectedIDColumn).Value & ","
                            End If
                        End If
                    Next
                    ' With no chosen row there is nothing to remove.
                    If strItems = String.Empty Then Exit Sub
                    strItems = Mid(strItems, 1, strItems.Length - 1)

                    If strFilterSelected <> String.Empty Then
                        strItems = strFilterSelected & " AND ID In (" & strItems & ")"
                    Else
                        strItems = "ID In (" & strItems & ")"
                    End If

                    '--if blnSequence then give sequence zero
                    If blnSequenceSelectedItems Then blnForce = True

                Case Constants.ListAction.AddAll
                    ' AddAll matches rows that are already selected as well. The loop keeps their
                    ' sequence and numbers only the newly selected rows.
                    strItems = strFilterAddAll
                    If blnShowInactive AndAlso Not chkShowInactive.Checked Then strItems += " AND Active <> 0"
                    intListAction = Constants.ListType.Selected

                    '--if blnSequence then determine max sequenceindex
                    If blnSequenceSelectedItems Then
                        For Each dgvrRow As DataGridViewRow In dgvSelected.Rows
                            If dgvrRow.Cells(SequenceColumnName).Value > intSequence Then intSequence = dgvrRow.Cells(SequenceColumnName).Value
                        Next

                        If intSequence <> SequenceBaseIndex Then
                            intSequence = intSequence + 1
                        Else
                            'If you have a default sequence and add nothing before it.
                        End If
                    End If
                Case Constants.ListAction.RemoveAll
                    ' Every row that is not pre-selected goes back to Available, including rows
                    ' that are already there.
                    strItems = strFilterRemoveAll
                    intListAction = Constants.ListType.Available
                    '--if blnSequence then give sequence zero
                    If blnSequenceSelectedItems Then
                        blnForce = True
                    Else
                        'We set value below as 0 for force or intsequence.
                    End If


            End Select

            ' The shared view now shows exactly the rows this action moves.
            dvwItems.RowFilter = strItems

            ' Each change is opened with BeginEdit and only committed by AcceptChanges after the
            ' loop, which ends the edits.
            For Each dvrv As DataRowView In dvwItems
                ' Read before Selected is overwritten, so AddAll can tell which rows were already
                ' selected.
                Dim blnWasSelected As Boolean = CInt(dvrv("Selected")) = CInt(Constants.ListType.Selected)
                If Not blnSelectCancelStatus Then
                    If dvrv("StatusTypeID") <> Constants.StatusType.Cancelled Then
                        dvrv.BeginEdit()
                        dvrv("Selected") = intListAction
                    End If
                Else
                    ' Room-feature mode: adding a row tied to a resource asks the parent form,
                    ' through late binding, for a resource ID by the row's Description. The row
                    ' moves only when that ID is non-zero, and it then also gets the resource's ID
                    ' and description. The parent form must provide GetResourceID and
                    ' GetResourceDescription, otherwise the late-bound call fails and ErrorHandler
                    ' receives the error.
                    If blnRoomFeatures AndAlso intListAction <> Constants.ListType.Available AndAlso CBool(dvrv("TiedToResource")) Then
                        intRoomFeatureResourceID = CObj(Me.ParentForm).GetResourceID(dvrv("Description"))
                        If intRoomFeatureResourceID <> 0 Then
                            dvrv.BeginEdit()
                            dvrv("Selected") = intListAction
                            dvrv("ResourceID") = intRoomFeatureResourceID
                            dvrv("Resource") = CObj(Me.ParentForm).GetResourceDescription(intRoomFeatureResourceID)
                        End If
                    Else
                        dvrv.BeginEdit()
                        dvrv("Selected") = intListAction
                    End If
                End If
                ' Sequence column: set to 0 on removal, otherwise to the next free number for
                ' newly selected rows. Rows that were already selected keep their number.
                If blnSequenceSelectedItems Then
                    If blnForce Then
                        dvrv(Me.SequenceColumnName) = 0
                    ElseIf Not blnWasSelected Then
                        dvrv(Me.SequenceColumnName) = intSequence
                        intSequence += 1
                    End If
                End If
            Next
            ' Commits all pending edits at once.
            dvwItems.Table.AcceptChanges()

            ''If the sequence should be reset, reset it here.
            If blnSequenceSelectedItems Then
                'Need to reassign the temp int variable
                intSequence = SequenceBaseIndex
                ' Renumbers the Selected rows consecutively from the base index, in their current
                ' sequence order; with base 1, sequences 0, 2, 5 become 1, 2, 3. The IDs are
                ' listed first because writing the sequence through a view sorted on it could
                ' reorder the rows mid-loop. Each row is then found by its own ID filter.
                Dim strOldSort As String = dvwItems.Sort
                Dim lstSelectedIDs As New List(Of Integer)
                dvwItems.RowFilter = strFilterSelected
                dvwItems.Sort = Me.SequenceColumnName
                For Each drv As DataRowView In dvwItems
                    lstSelectedIDs.Add(CInt(drv.Item("ID")))
                Next
                For Each id As Integer In lstSelectedIDs
                    ''Set the row filter to the id.
                    dvwItems.RowFilter = "ID = " & id
                    dvwItems(0)(Me.SequenceColumnName) = intSequence
                    intSequence += 1
                Next
                dvwItems.Table.AcceptChanges()
                ' Only the sort is restored. The RowFilter stays on the last ID, which FillItems
                ' does not read.
                dvwItems.Sort = strOldSort

            End If
            FillItems()
            RaiseEvent Updated()

        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub

    ''' <summary>
    ''' Default overload: cancelled rows are moved too.
    ''' </summary>
    Public Sub MovePreSelectedItems(ByVal intAction As Constants.ListAction)
        MovePreSelectedItems(intAction, True)
    End Sub

    ''' <summary>
    ''' Follows the same filter-and-rewrite pattern as MoveItems for the Pre-selected list, without
    ''' sequencing or room features. It does nothing unless the pre-select buttons are shown.
    ''' </summary>
    Public Sub MovePreSelectedItems(ByVal intAction As Constants.ListAction, ByVal blnSelectCancelStatus As Boolean)
        Try
            If blnLockSelection Then Exit Sub
            If Me.DesignMode Then Exit Sub
            If Not pnlPreSelectedButtons.Visible Then Exit Sub
            Dim strItems As String = String.Empty
            Dim intListAction As Constants.ListType

            Select Case intAction

                Case Constants.ListAction.AddAll
                    ' All active rows not in Selected become pre-selected.
                    strItems = strFilterPreSelectedAddAll
                    intListAction = Constants.ListType.PreSelected

                Case Constants.ListAction.Add
                    intListAction = Constants.ListType.PreSelected
                    For Each dgvrRow As DataGridViewRow In dgvAvailable.SelectedRows
                        ' IDs come from the cell at index ColumnsVisible and are never quoted,
                        ' unlike in MoveItems.
                        strItems &= dgvrRow.Cells(dgvAvailable.ColumnsVisible).Value & ","
                    Next
                    strItems = Mid(strItems, 1, strItems.Length - 1)
                    strItems = "ID In (" & strItems & ")"

                Case Constants.ListAction.RemoveAll
                    ' Every row not in Selected returns to Available.
                    strItems = strFilterPreSelectedRemoveAll
                    intListAction = Constants.ListType.Available

                Case Constants.ListAction.Remove
                    intListAction = Constants.ListType.Available
                    For Each dgvrRow As DataGridViewRow In dgvPreSelected.SelectedRows
                        strItems += dgvrRow.Cells(dgvPreSelected.ColumnsVisible).Value & ","
                    Next
                    ' With no chosen row there is nothing to remove.
                    If strItems = String.Empty Then Exit Sub
                    strItems = Mid(strItems, 1, strItems.Length - 1)
                    strItems = "ID In (" & strItems & ")"

            End Select

            dvwItems.RowFilter = strItems

            ' Without blnSelectCancelStatus, cancelled rows stay where they are.
            For Each dvrv As DataRowView In dvwItems
                If Not blnSelectCancelStatus Then
                    If dvrv("StatusTypeID") <> Constants.StatusType.Cancelled Then
                        dvrv.BeginEdit()
                        dvrv("Selected") = intListAction
                    End If
                Else
                    dvrv.BeginEdit()
                    dvrv("Selected") = intListAction
                End If
            Next
            ' Commits the list changes before the grids are refilled from the table.
            dvwItems.Table.AcceptChanges()

            FillItems()
            RaiseEvent Updated()

        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fill the Sequence Item Text Box used in the Reorder Sequence
    ''' </summary>
    Private Sub FillSequenceItemsTextBox()
        ' The text box edits one row at a time, so any other selection count clears it.
        If dgvSelected.SelectedRows.Count <> 1 Then
            txtSequenceTextBox.Text = ""
            Exit Sub
        End If

        Dim dgvrRow As DataGridViewRow = dgvSelected.SelectedRows(0)
        ' Uses the same ID column rule as MoveItems: the explicit column, or at -9999 the cell at
        ' index ColumnsVisible.
        Dim idColumn As Integer = If(intSelectedIDColumn = -9999, dgvSelected.ColumnsVisible, intSelectedIDColumn)
        Dim id As Integer = CInt(dgvrRow.Cells(idColumn).Value)

        dvwItems.RowFilter = "ID = " & id
        ' Reads the sequence from dvwItems rather than the grid, leaving RowFilter on this ID.
        ' Writing without the event keeps the debounce timer from starting.
        UpdateSequenceTextWithOutEvent(dvwItems.Item(0)(SequenceColumnName).ToString)
    End Sub

    ''' <summary>
    ''' Moves the chosen Selected rows one step by swapping sequence values with their unchosen
    ''' neighbour. Take sequences A0 B1 C2 D3, with C and D chosen and moving up: B gets
    ''' 1+1+(2-1)=3, C gets 1 and D gets 2, giving A, C, D, B. EnableSequenceButtons disables Up
    ''' while the first row is chosen and Down while the last is, which keeps the neighbour index
    ''' inside the view.
    ''' </summary>
    Private Sub ResequenceItems(ByVal blnMoveUp As Boolean)
        Try
            Dim lstSequence As New List(Of stcSequence)
            Dim stcSeq As New stcSequence
            Dim lstSelectedIDs As New List(Of Integer)
            Dim drvSelected As DataRowView
            Dim intCurrentRowIndex As Integer
            Dim drvCurrent As DataRowView

            ' IDs here are read from the column named ID, not through the ID column settings.
            For Each dgvrRow As DataGridViewRow In dgvSelected.SelectedRows
                lstSelectedIDs.Add(CInt(dgvrRow.Cells("ID").Value))
            Next

            Dim strOldSort As String = dvwItems.Sort
            dvwItems.RowFilter = strFilterSelected
            ' Matches the sequence-first sort that FillItems gives the Selected grid, so the
            ' neighbour rows here are the ones shown.
            If Not dvwItems.Sort.StartsWith(SequenceColumnName & ",") Then dvwItems.Sort = SequenceColumnName & "," & dvwItems.Sort

            For Each drvCurrent In dvwItems
                If lstSelectedIDs.Contains(CInt(drvCurrent.Item("ID"))) Then   'Current item is selected
                    If blnMoveUp Then    ' get row above
                        drvSelected = dvwItems.Item(intCurrentRowIndex - 1)
                        If Not lstSelectedIDs.Contains(CInt(drvSelected.Item("ID"))) Then    ' insert row above into list
                            stcSeq = New stcSequence
                            stcSeq.ID = CInt(drvSelected.Item("ID"))
                            ' Moving up, the unchosen neighbour jumps past the whole chosen block:
                            ' its sequence plus the number of chosen rows.
                            stcSeq.Sequence = drvSelected.Item(SequenceColumnName) + 1 + (lstSelectedIDs.Count - 1)
                            lstSequence.Add(stcSeq)
                        End If
                        stcSeq = New stcSequence
                        stcSeq.ID = CInt(drvCurrent.Item("ID"))
                        stcSeq.Sequence = drvCurrent.Item(SequenceColumnName) - 1
                        lstSequence.Add(stcSeq)

                    Else    ' get row below
                        drvSelected = dvwItems.Item(intCurrentRowIndex + 1)
                        If Not lstSelectedIDs.Contains(CInt(drvSelected.Item("ID"))) Then    ' insert row below into list
                            stcSeq = New stcSequence
                            stcSeq.ID = CInt(drvSelected.Item("ID"))
                            ' Moving down, the neighbour jumps back by the number of chosen rows.
                            stcSeq.Sequence = drvSelected.Item(SequenceColumnName) - 1 - (lstSelectedIDs.Count - 1)
                            lstSequence.Add(stcSeq)
                        End If
                        stcSeq = New stcSequence
                        stcSeq.ID = CInt(drvCurrent.Item("ID"))
                        stcSeq.Sequence = drvCurrent.Item(SequenceColumnName) + 1
                        lstSequence.Add(stcSeq)
                    End If
                End If
                intCurrentRowIndex += 1
            Next
            dvwItems.Sort = strOldSort


            ' Each change is written and committed on its own, located by an ID filter.
            For Each stcSeq In lstSequence
                dvwItems.RowFilter = "ID = " & stcSeq.ID
                dvwItems.Item(0)(Me.SequenceColumnName) = stcSeq.Sequence
                dvwItems.Table.AcceptChanges()
            Next

            FillItems()

            ' FillItems cleared the selection, so the moved rows are chosen again by ID.
            For Each dgvrRow As DataGridViewRow In dgvSelected.Rows
                If lstSelectedIDs.Contains(CInt(dgvrRow.Cells("ID").Value)) Then dgvrRow.Selected = True
            Next
            EnableSequenceButtons()
            RaiseEvent Updated()

        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resequence items after Squence Item text Box on Reorder Sequence dialoges has been changed.
    ''' </summary>
    Private Sub ResequenceItemsByTextChange()
        ' Moves the one chosen Selected row to the typed position, and shifts the rows between its
        ' old and new positions by one to close the gap.
        Try
            Dim intValue As Integer
            Dim lstSequence As List(Of stcSequence)

            ' Text that is not an integer, or is below the base index, is cleared together with
            ' the grid selection.
            If Not Integer.TryParse(txtSequenceTextBox.Text, intValue) Then
                UpdateSequenceTextWithOutEvent("")
                dgvSelected.ClearSelection()
                Exit Sub
            End If

            If intValue < SequenceBaseIndex Then
                UpdateSequenceTextWithOutEvent("")
                dgvSelected.ClearSelection()
                Exit Sub
            End If

            dvwItems.RowFilter = strFilterSelected

            lstSequence = New List(Of stcSequence)

            ' The text box is enabled only with exactly one chosen row, so the first chosen row is
            ' the one being moved.
            Dim dgvrRow As DataGridViewRow = dgvSelected.SelectedRows(0)
            Dim idColumn As Integer = If(intSelectedIDColumn = -9999, dgvSelected.ColumnsVisible, intSelectedIDColumn)
            Dim id As Integer = CInt(dgvrRow.Cells(idColumn).Value)
            Dim oldSequence As Integer = CInt(dgvrRow.Cells(SequenceColumnName).Value)
            ' A number smaller than the current one means the row moves up.
            Dim moveUp As Boolean = oldSequence > intValue

            ' Values above the row count are lowered to it, so 9 in a five-row list becomes 5.
            If intValue > dgvSelected.RowCount Then
                intValue = dgvSelected.RowCount
            End If

            ''' Catch if Sequence Entry value is the same as the current value - do noting
            dvwItems.RowFilter = "ID = " & id
            ' Entering the current value only rewrites the text and puts the caret at its end.
            If intValue = dvwItems.Item(0)(Me.SequenceColumnName) Then
                UpdateSequenceTextWithOutEvent(intValue.ToString)
                txtSequenceTextBox.Select(txtSequenceTextBox.Text.Length, 0)
                Exit Sub
            End If

            dvwItems.RowFilter = strFilterSelected

            ' Take base 1 and sequences 1 to 5, moving the row at 4 to 2. The row at 2 goes to 3,
            ' the row at 3 lies between and goes to 4, and the moved row gets 2, while rows 1 and
            ' 5 are untouched. Moving from 2 to 4 instead sends the rows at 4 and 3 to 3 and 2.
            For Each drv As DataRowView In dvwItems
                Dim selected As Boolean = drv.Item("ID") = id
                Dim stc As New stcSequence
                stc.ID = CInt(drv.Item("ID"))

                If Not selected Then ' shift all other entries without a conflict, shift others down and up with conflicts
                    ' Shift targets are capped at the row count and floored at the base index.
                    Dim nextSequence As Integer = If(drv.Item(Me.SequenceColumnName) + 1 >= dgvSelected.RowCount, dgvSelected.RowCount, drv.Item(Me.SequenceColumnName) + 1)

                    Dim prevSequence As Integer = If(drv.Item(Me.SequenceColumnName) - 1 < SequenceBaseIndex, SequenceBaseIndex, drv.Item(Me.SequenceColumnName) - 1)

                    If drv.Item(Me.SequenceColumnName) = intValue Then
                        stc.Sequence = If(moveUp, nextSequence, prevSequence)
                        lstSequence.Add(stc)
                    Else
                        If moveUp AndAlso drv.Item(Me.SequenceColumnName) < oldSequence AndAlso drv.Item(Me.SequenceColumnName) > intValue Then
                            stc.Sequence = nextSequence
                            lstSequence.Add(stc)
                        ElseIf Not moveUp AndAlso drv.Item(Me.SequenceColumnName) > oldSequence AndAlso drv.Item(Me.SequenceColumnName) < intValue Then
                            stc.Sequence = prevSequence
                            lstSequence.Add(stc)
                        End If
                    End If

                Else    ' put item where it goes
                    stc.Sequence = intValue
                    lstSequence.Add(stc)
                End If
            Next

            ' Changes are collected first and written afterwards, one ID filter per row.
            For Each stc As stcSequence In lstSequence
                dvwItems.RowFilter = "ID = " & stc.ID
                dvwItems(0)(Me.SequenceColumnName) = stc.Sequence
                dvwItems.Table.AcceptChanges()
            Next

            FillItems()

            ' FillItems cleared the selection, so the moved row is chosen again and the text box
            ' regains focus for another entry.
            For Each dgvrItem As DataGridViewRow In dgvSelected.Rows
                If dgvrItem.Cells("ID").Value = id Then dgvrItem.Selected = True
            Next

            txtSequenceTextBox.Select()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Update Sequence text box term without event
    ''' </summary>
    Private Sub UpdateSequenceTextWithOutEvent(value As String)
        ' The flag makes txtSequenceTextBox_TextChanged ignore this change, so text written here
        ' never starts the timer.
        blnSuppressSequenceTxtChange = True
        txtSequenceTextBox.Text = value
        blnSuppressSequenceTxtChange = False
    End Sub

    Private Sub EnableSequenceButtons()
        Try
            ' Also leaves dvwItems.RowFilter on the Selected filter.
            dvwItems.RowFilter = strFilterSelected
            ' With no selected items or no chosen row, every sequencing control is disabled.
            If dvwItems.Count = 0 OrElse dgvSelected.SelectedRows.Count = 0 Then
                btnMoveUp.Enabled = False
                btnMoveDown.Enabled = False
                lblSequenceTextBox.Enabled = False
                txtSequenceTextBox.Enabled = False
            Else
                ' Up is off while the first row is chosen and Down while the last is, which keeps
                ' ResequenceItems' neighbour lookups in range. The text box needs exactly one
                ' chosen row among at least two.
                btnMoveUp.Enabled = Not dgvSelected.Rows(0).Selected
                btnMoveDown.Enabled = Not dgvSelected.Rows(dgvSelected.Rows.Count - 1).Selected
                lblSequenceTextBox.Enabled = SequenceSelectedItemsTextBox AndAlso dgvSelected.SelectedRows.Count = 1 AndAlso dgvSelected.RowCount > 1
                txtSequenceTextBox.Enabled = SequenceSelectedItemsTextBox AndAlso dgvSelected.SelectedRows.Count = 1 AndAlso dgvSelected.RowCount > 1
            End If
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub

#End Region
End Class
