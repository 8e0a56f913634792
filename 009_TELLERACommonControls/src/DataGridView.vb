' Extends the WinForms DataGridView for the application's navigator, group-browse, notification
' and browse lists. Binding a DataView sets up icon, color and checkbox columns, formats columns
' by index lists, hides columns past a visible count, sizes columns, and restores or saves the
' user's layout through TELLERAGridSettings. Assigning DataSource saves the outgoing layout and
' raises a flag. DataBindingComplete then runs SetDataGridView, which starts a timer whose tick
' runs SetEvents for the final setup. CellFormatting draws row icons and formats values on each
' paint, while width and order handlers, attached only on the first mouse press, save layout
' changes. Column index lists, list types and ColumnsVisible must be set before DataSource,
' because SetDataGridView reads them once per binding.
Imports TELLERA.Common
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.Data
Imports TELLERA.QueryRequestDtos

Public Class DataGridView

#Region " Constructors "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        ' Runs the parameterless constructor first, so the column lists exist before the control
        ' is added to the container.
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        If (container IsNot Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        ' The column-role lists start empty rather than Nothing, so the setters, the formatting
        ' loops and SetLastColumnWidth can iterate them without a null check. The subdued list is
        ' created at its declaration, and the notes list only in SetDataGridView.
        gintHiddenColumns = New System.Collections.Generic.List(Of Integer)
        gintDateColumns = New System.Collections.Generic.List(Of Integer)
        gintTimeColumns = New System.Collections.Generic.List(Of Integer)
        gintWeekDayColumns = New System.Collections.Generic.List(Of Integer)
        gintPercentColumns = New System.Collections.Generic.List(Of Integer)
        gintMoneyColumns = New System.Collections.Generic.List(Of Integer)
        gintDecimalColumns = New System.Collections.Generic.List(Of Integer)
        gintFrozenColumns = New System.Collections.Generic.List(Of Integer)
    End Sub

#End Region

#Region " Class Members "

    'GENERAL VARIABLES
    Private intColumnsVisible As Integer = 1
    ''' <summary>
    ''' Decimal places used when SetDataGridView builds the "f" format for DecimalColumns; the
    ''' default 2 gives "f2".
    ''' </summary>
    Private intDecimalPlaces As Integer = 2
    ''' <summary>
    ''' Width for the EventList color column; SetColumnWidths uses 30 when this is left at 0.
    ''' </summary>
    Private sngColorColumnWidth As Single
    Private strDateFormat As String
    Private strTimeFormat As String
    ''' <summary>
    ''' Exactly one of these four list-type values is used as the key for restoring and saving the
    ''' layout. The mode flags pick it in the order Navigator, GroupBrowse, Notifications, with
    ''' BrowseType as the fallback.
    ''' </summary>
    Private intListType As Constants.NavigatorListType
    Private intGroupBrowseListType As Constants.GroupBrowseListType
    Private intBrowseType As Constants.BrowseType
    Private intNotificationType As Constants.NotificationType
    ''' <summary>
    ''' In CellFormatting the navigator and group-browse icon blocks are separate checks, so both
    ''' run if both flags are set. SetColumnWidths and SaveGridColumns use only the first true flag.
    ''' </summary>
    Private blnGroupBrowse As Boolean
    Private blnNavigator As Boolean
    Private blnNotifications As Boolean
    Private blnSetColumns As Boolean
    ''' <summary>
    ''' Raised by SetSpecialColumns when any row's ExceedsBuildingHours cell is non-zero, and
    ''' cleared at the start of each SetDataGridView; callers read it through the
    ''' ExceedsBuildingHours property.
    ''' </summary>
    Private blnExceedsBuildingHours As Boolean
    ''' <summary>
    ''' Set by SetDataGridView for service-order lists of the catering, decor, staffing or equipment
    ''' categories, and cleared only by Clear. While set, CellFormatting writes the composed pricing
    ''' text into each row's Price cell.
    ''' </summary>
    Private blnSODPriceColumn As Boolean
    Private blnSelectFirstRow As Boolean
    ''' <summary>
    ''' Tracks whether the width and display-order handlers are attached, so MouseDown adds them
    ''' once per binding and never twice.
    ''' </summary>
    Private blnColumnWidthEventsSet As Boolean
    Private blnCheckBoxes As Boolean
    ''' <summary>
    ''' When True, SetSpecialColumns does nothing and every row keeps the default style.
    ''' </summary>
    Private blnIgnoreSpecialColumns As Boolean
    ''' <summary>
    ''' Detected per binding in SetDataGridView and reset by the DataSource setter and by Clear.
    ''' </summary>
    Private blnCurrencySymbolColumn As Boolean
    Private blnShowHistoryIconColumn As Boolean
    Private treNavigatorNode As NavigatorNode
    Private gintHiddenColumns As System.Collections.Generic.List(Of Integer)
    Private gintDateColumns As System.Collections.Generic.List(Of Integer)
    Private gintTimeColumns As System.Collections.Generic.List(Of Integer)
    Private gintWeekDayColumns As System.Collections.Generic.List(Of Integer)
    Private gintPercentColumns As System.Collections.Generic.List(Of Integer)
    Private gintMoneyColumns As System.Collections.Generic.List(Of Integer)
    Private gintDecimalColumns As System.Collections.Generic.List(Of Integer)
    Private gintFrozenColumns As System.Collections.Generic.List(Of Integer)
    Private gintInactiveRows As System.Collections.Generic.List(Of Integer)
    Private gintSubduedColumns As New System.Collections.Generic.List(Of Integer)
    ''' <summary>
    ''' These flags record which marker columns the current table carries. The DataSource setter and
    ''' Clear reset them, SetDataGridView sets them, and SetSpecialColumns styles rows only for the
    ''' flags that are set.
    ''' </summary>
    Private blnActiveColumn As Boolean
    Private blnExceedsBuildingHoursColumn As Boolean
    Private blnSystemRecordColumn As Boolean
    Private blnStateColorColumn As Boolean

    'SPECIAL VARIABLES
    Private colIcon As DataGridViewImageColumn
    ''' <summary>
    ''' The inserted columns are held so formatting can recognise them by reference and
    ''' SetColumnWidths can skip them when autosizing. Clear sets them to Nothing, so the next
    ''' SetDataGridView creates fresh ones.
    ''' </summary>
    Private colCheckbox As DataGridViewCheckBoxColumn
    Private colColor As TELLERA.Common.Controls.ColorColumn
    Private strPickerName As String
    ''' <summary>
    ''' blnSaveColumns is the caller's switch for layout persistence as a whole. blnSaveGridColumns
    ''' becomes True only after SetGrid restores a layout or the user moves or resizes a column.
    ''' SaveGridColumns writes nothing unless both are True.
    ''' </summary>
    Private blnSaveColumns As Boolean = True
    ''' <summary>
    ''' True once a layout has been saved or restored; SetLastColumnWidth then picks the filler
    ''' column by display position instead of by index.
    ''' </summary>
    Private blnColumnsSaved As Boolean
    Private blnSaveGridColumns As Boolean
    ''' <summary>
    ''' Raised by the DataSource setter and consumed by SetDataGridView, so repeated
    ''' DataBindingComplete events for the same source do not rerun the setup.
    ''' </summary>
    Private blnDataSourceChanged As Boolean
    Private blnSized As Boolean
    ''' <summary>
    ''' Set when SelectItem finds a row; VisibleChanged then keeps that selection instead of
    ''' clearing it on first display.
    ''' </summary>
    Private blnItemSelected As Boolean
    ''' <summary>
    ''' -9999 marks "not set" for both values. SetEvents then selects row 0 instead of an ID, and
    ''' MouseDown and SelectItem fall back to ColumnsVisible as the ID column.
    ''' </summary>
    Private intFirstRowValue As Integer = -9999
    Private intIDColumn As Integer = -9999
    ''' <summary>
    ''' First displayed row captured before rebinding, or -1 after a list-type change;
    ''' SetColumnWidths scrolls back to it when it is still within the row count.
    ''' </summary>
    Private intLastRowIndex As Integer
    ''' <summary>
    ''' Raised by any of the four list-type setters and cleared in SetColumnWidths, so only the
    ''' first rebinding after a type change drops the scroll position.
    ''' </summary>
    Private blnTypeChanged As Boolean
    ''' <summary>
    ''' Set when column sizing is deferred because the grid was hidden on a tab page; VisibleChanged
    ''' does the sizing once the grid shows.
    ''' </summary>
    Private blnSetColumnWidthsOnVisible As Boolean
    ''' <summary>
    ''' IDs of the rows selected at the last mouse press, read from the ID column;
    ''' DataGridView_Sorted reselects them after a sort.
    ''' </summary>
    Private gobjIDs As New System.Collections.Generic.List(Of Object)
    ''' <summary>
    ''' Raised after a checkbox cell toggles, passing the checkbox's edited value as blnChecked.
    ''' </summary>
    Public Event CheckChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs, ByVal blnChecked As Boolean)
    ''' <summary>
    ''' Width of the last visible column, captured by ClientSizeChanged. 0 means not yet captured;
    ''' it is reset to 0 on each binding and each column reorder, so it is read again.
    ''' </summary>
    Private intLastColumnInitialWidth As Integer
    ''' <summary>
    ''' Set by the DoubleClick handler and consumed by MouseUp, which raises OpenItem once per
    ''' double click.
    ''' </summary>
    Private blnDoubleClicked As Boolean
    Public Event OpenItem(ByVal sender As Object, ByVal e As System.EventArgs)
    ''' <summary>
    ''' Indices of visible columns that wrap text. The list is Nothing until the first
    ''' SetDataGridView, so SetLastColumnWidth checks for Nothing before using it.
    ''' </summary>
    Private _NotesColumns As System.Collections.Generic.List(Of Integer)
#End Region

#Region " Class Properties "
    Private Property NotesColumns() As System.Collections.Generic.List(Of Integer)
        Get
            Return _NotesColumns
        End Get
        Set(ByVal Value As System.Collections.Generic.List(Of Integer))
            _NotesColumns = Value
        End Set
    End Property

    Public Property PickerName() As String
        Get
            Return strPickerName
        End Get
        Set(ByVal Value As String)
            strPickerName = Value
        End Set
    End Property

    ''' <summary>
    ''' Number of leading column positions shown, counting inserted icon, color and checkbox columns
    ''' and any hidden columns among them; SetDataGridView hides columns at or past this index.
    ''' Setting it also moves IDColumn to the same index, so IDColumn must be set after
    ''' ColumnsVisible to take effect.
    ''' </summary>
    Public Property ColumnsVisible() As Integer
        Get
            Return intColumnsVisible
        End Get
        Set(ByVal value As Integer)
            intColumnsVisible = value
            intIDColumn = intColumnsVisible
        End Set
    End Property

    Public Property ColorColumnWidth() As Single
        Get
            Return sngColorColumnWidth
        End Get
        Set(ByVal Value As Single)
            sngColorColumnWidth = Value
        End Set
    End Property

    Public Property DateFormat() As String
        Get
            Return strDateFormat
        End Get
        Set(ByVal value As String)
            strDateFormat = value
        End Set
    End Property

    Public Property TimeFormat() As String
        Get
            Return strTimeFormat
        End Get
        Set(ByVal value As String)
            strTimeFormat = value
        End Set
    End Property

    Public Property SelectFirstRow() As Boolean
        Get
            Return blnSelectFirstRow
        End Get
        Set(ByVal Value As Boolean)
            blnSelectFirstRow = Value
        End Set
    End Property

    ''' <summary>
    ''' Grid column index whose cell values identify rows for SelectItem and for the mouse-press
    ''' selection snapshot. -9999 means fall back to ColumnsVisible, the first position past the
    ''' shown columns.
    ''' </summary>
    Public Property IDColumn() As Integer
        Get
            Return intIDColumn
        End Get
        Set(ByVal value As Integer)
            intIDColumn = value
        End Set
    End Property

    ''' <summary>
    ''' ID that SetEvents selects instead of row 0 when SelectFirstRow is on; -9999 leaves row 0 as
    ''' the choice.
    ''' </summary>
    Public Property SelectFirstRowValue() As Integer
        Get
            Return intFirstRowValue
        End Get
        Set(ByVal value As Integer)
            intFirstRowValue = value
        End Set
    End Property


    Public ReadOnly Property ExceedsBuildingHours() As Boolean
        Get
            Return blnExceedsBuildingHours
        End Get
    End Property

    ''' <summary>
    ''' Returns the first entry of SelectedRows, or Nothing when no whole row is selected, for
    ''' example when only single cells are selected.
    ''' </summary>
    Public ReadOnly Property RowSelected() As DataGridViewRow
        Get
            Dim row As DataGridViewRow = Nothing

            If MyBase.SelectedRows.Count <> 0 Then
                row = MyBase.SelectedRows.Item(0)
            End If

            Return row
        End Get
    End Property

    ''' <summary>
    ''' Each list-type setter also marks the type as changed, so the next DataSource assignment
    ''' starts at the top rather than at the old scroll row.
    ''' </summary>
    Public WriteOnly Property ListType() As Constants.NavigatorListType
        Set(ByVal Value As Constants.NavigatorListType)
            intListType = Value
            blnTypeChanged = True
        End Set
    End Property

    Public WriteOnly Property GroupListType() As Constants.GroupBrowseListType
        Set(ByVal Value As Constants.GroupBrowseListType)
            intGroupBrowseListType = Value
            blnTypeChanged = True
        End Set
    End Property

    Public WriteOnly Property BrowseListType() As Constants.BrowseType
        Set(ByVal Value As Constants.BrowseType)
            intBrowseType = Value
            blnTypeChanged = True
        End Set
    End Property

    Public WriteOnly Property NotificationListType() As Constants.NotificationType
        Set(ByVal Value As Constants.NotificationType)
            intNotificationType = Value
            blnTypeChanged = True
        End Set
    End Property

    Public Property GroupBrowse() As Boolean
        Get
            Return blnGroupBrowse
        End Get
        Set(ByVal Value As Boolean)
            blnGroupBrowse = Value
        End Set
    End Property

    Public Property Notifications() As Boolean
        Get
            Return blnNotifications
        End Get
        Set(ByVal Value As Boolean)
            blnNotifications = Value
        End Set
    End Property

    Public Property Navigator() As Boolean
        Get
            Return blnNavigator
        End Get
        Set(ByVal Value As Boolean)
            blnNavigator = Value
        End Set
    End Property

    Public Property NavigatorNode() As NavigatorNode
        Get
            Return treNavigatorNode
        End Get
        Set(ByVal Value As NavigatorNode)
            treNavigatorNode = Value
        End Set
    End Property

    Public Property DecimalPlaces() As Integer
        Get
            Return intDecimalPlaces
        End Get
        Set(ByVal Value As Integer)
            intDecimalPlaces = Value
        End Set
    End Property

    Public WriteOnly Property ResetColumns() As Boolean
        Set(ByVal Value As Boolean)
            blnSetColumns = Value
        End Set
    End Property

    ''' <summary>
    ''' The index lists address grid columns, including the icon, color and checkbox columns
    ''' inserted at the front, so callers must count those. Assigning Nothing keeps the current
    ''' list. Otherwise the caller's list object itself is stored, so later edits to it, and
    ''' Clear(True) emptying it, are shared. Formats are applied only in SetDataGridView, so the
    ''' lists must be set before binding.
    ''' </summary>
    Public Property HiddenColumns() As System.Collections.Generic.List(Of Integer)
        Get
            Return gintHiddenColumns
        End Get
        Set(ByVal Value As System.Collections.Generic.List(Of Integer))
            If Value IsNot Nothing Then
                gintHiddenColumns = Value
            End If
            blnSetColumns = True
        End Set
    End Property

    Public Property DateColumns() As System.Collections.Generic.List(Of Integer)
        Get
            Return gintDateColumns
        End Get
        Set(ByVal Value As System.Collections.Generic.List(Of Integer))
            If Value IsNot Nothing Then
                gintDateColumns = Value
            End If
            blnSetColumns = True
        End Set
    End Property

    Public Property WeekdayColumns() As System.Collections.Generic.List(Of Integer)
        Get
            Return gintWeekDayColumns
        End Get
        Set(ByVal Value As System.Collections.Generic.List(Of Integer))
            If Value IsNot Nothing Then
                gintWeekDayColumns = Value
            End If
            blnSetColumns = True
        End Set
    End Property

    Public Property TimeColumns() As System.Collections.Generic.List(Of Integer)
        Get
            Return gintTimeColumns
        End Get
        Set(ByVal Value As System.Collections.Generic.List(Of Integer))
            If Value IsNot Nothing Then
                gintTimeColumns = Value
            End If
            blnSetColumns = True
        End Set
    End Property

    Public Property PercentColumns() As System.Collections.Generic.List(Of Integer)
        Get
            Return gintPercentColumns
        End Get
        Set(ByVal Value As System.Collections.Generic.List(Of Integer))
            If Value IsNot Nothing Then
                gintPercentColumns = Value
            End If
            blnSetColumns = True
        End Set
    End Property

    Public Property MoneyColumns() As System.Collections.Generic.List(Of Integer)
        Get
            Return gintMoneyColumns
        End Get
        Set(ByVal Value As System.Collections.Generic.List(Of Integer))
            If Value IsNot Nothing Then
                gintMoneyColumns = Value
            End If
            blnSetColumns = True
        End Set
    End Property

    Public Property DecimalColumns() As System.Collections.Generic.List(Of Integer)
        Get
            Return gintDecimalColumns
        End Get
        Set(ByVal Value As System.Collections.Generic.List(Of Integer))
            If Value IsNot Nothing Then
                gintDecimalColumns = Value
            End If
            blnSetColumns = True
        End Set
    End Property

    Public Property FrozenColumns() As System.Collections.Generic.List(Of Integer)
        Get
            Return gintFrozenColumns
        End Get
        Set(ByVal Value As System.Collections.Generic.List(Of Integer))
            If Value IsNot Nothing Then
                gintFrozenColumns = Value
            End If
            blnSetColumns = True
        End Set
    End Property

    Public Property SubduedColumns() As System.Collections.Generic.List(Of Integer)
        Get
            Return gintSubduedColumns
        End Get
        Set(ByVal Value As System.Collections.Generic.List(Of Integer))
            If Value IsNot Nothing Then
                gintSubduedColumns = Value
            End If
            blnSetColumns = True
        End Set
    End Property

    ''' <summary>
    ''' Assignment does only the pre-binding work: handlers off, outgoing layout saved, scroll row
    ''' remembered, marker flags reset. The rest of the setup runs later in SetDataGridView, when
    ''' binding completes. In design mode nothing is assigned at all, so the base grid never
    ''' receives the source.
    ''' </summary>
    Public Overloads Property DataSource() As Object
        Get
            'return the current datasource
            Return MyBase.DataSource
        End Get
        Set(ByVal Value As Object)
            If Me.DesignMode = False Then
                'set flag so dgv can be set up
                blnDataSourceChanged = True

                'if datasource changes, do not set columnwidth changed events
                RemoveHandler MyBase.ColumnWidthChanged, AddressOf DataGridView_ColumnWidthChanged
                RemoveHandler MyBase.ColumnDisplayIndexChanged, AddressOf DataGridView_ColumnDisplayIndexChanged
                blnColumnWidthEventsSet = False

                'save user column choices if visible
                SaveGridColumns()

                'track scroll row selected from prior user configurable notepad setting
                'let any type change clear the last row setting
                If blnTypeChanged Then
                    intLastRowIndex = -1
                Else
                    intLastRowIndex = MyBase.FirstDisplayedScrollingRowIndex
                End If

                blnSized = False

                'reset special column choices
                blnActiveColumn = False
                blnExceedsBuildingHoursColumn = False
                blnStateColorColumn = False
                blnCurrencySymbolColumn = False
                blnShowHistoryIconColumn = False
                blnSystemRecordColumn = False

                Dim intSaveAutoSizeRows As DataGridViewAutoSizeRowsMode

                ' AutoSizeRowsMode is captured before rebinding and written back afterwards, so
                ' the caller's mode survives whatever the rebinding and any setup it triggers
                ' change.
                intSaveAutoSizeRows = MyBase.AutoSizeRowsMode
                'set new datasource and reload
                MyBase.DataSource = Value

                ' When a checkbox column from an earlier binding exists but is no longer in the
                ' grid, it is put back at position 0. Inserting shifts every column right by one,
                ' so the column now at index ColumnsVisible, previously the last one shown, is
                ' hidden to keep the visible count. Example: with ColumnsVisible 3 and columns A,
                ' B, C, D showing A, B, C, the insert gives CB, A, B, C, D, and hiding C leaves
                ' CB, A, B.
                If Not colCheckbox Is Nothing Then
                    If Not Columns.Contains(colCheckbox) Then
                        colCheckbox.DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                        colCheckbox.Width = 20
                        colCheckbox.Resizable = DataGridViewTriState.False
                        colCheckbox.ReadOnly = False
                        Columns.Insert(0, colCheckbox)

                        If Columns.Count > intColumnsVisible Then
                            If Columns(intColumnsVisible).Visible Then
                                Columns(intColumnsVisible).Visible = False
                                SetLastColumnWidth()
                            End If
                        End If
                    End If
                End If
                AutoSizeRowsMode = intSaveAutoSizeRows

            End If
        End Set
    End Property

    Public Property SaveColumns() As Boolean
        Get
            Return blnSaveColumns
        End Get
        Set(ByVal Value As Boolean)
            blnSaveColumns = Value
        End Set
    End Property

    Public Property ColumnsSaved() As Boolean
        Get
            Return blnColumnsSaved
        End Get
        Set(ByVal value As Boolean)
            blnColumnsSaved = value
        End Set
    End Property

    Public ReadOnly Property ActiveColumn() As Boolean
        Get
            Return blnActiveColumn
        End Get
    End Property

    Public Property CheckBoxes() As Boolean
        Get
            Return blnCheckBoxes
        End Get
        Set(ByVal Value As Boolean)
            blnCheckBoxes = Value
        End Set
    End Property

    Public Property IgnoreSpecialColumns() As Boolean
        Get
            Return blnIgnoreSpecialColumns
        End Get
        Set(ByVal Value As Boolean)
            blnIgnoreSpecialColumns = Value
        End Set
    End Property

#End Region

#Region " Class Events "
    ''' <summary>
    ''' Runs for every painted cell and mostly changes only the displayed value. Navigator rows also
    ''' get fore color, back color and tooltip set on the row or cell, and service-order rows get
    ''' their Price cell written. Steps run in order, so later ones win: icons, percent text, named
    ''' date columns, then per-row currency. Any exception, such as a missing column name, goes to
    ''' ErrorHandler for that cell.
    ''' </summary>
    Private Sub DataGridView_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles Me.CellFormatting
        Try
            If Not Me.DesignMode Then

                If blnNavigator Then
                    'if column is color column
                    If TypeOf Me.Columns(e.ColumnIndex) Is ColorColumn Then
                        ' Tooltip text comes from the row's "Status" column, so navigator lists
                        ' with a color column need that column in their data.
                        Me.Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText = CStr(Me.Rows(e.RowIndex).Cells("Status").Value)

                    End If

                    'if column is icon column
                    If Me.Columns(e.ColumnIndex) Is colIcon Then
                        'get children
                        Select Case intListType

                            ' Icon priority for events is Deleted, then Cancelled status, then
                            ' having service orders, then plain. Events dated before
                            ' GetTodayOffSet use the disabled variant of the same icon. Example: a
                            ' past, cancelled event that is not deleted gets
                            ' FolderClosedCancelledDisabled even if it has service orders.
                            Case Constants.NavigatorListType.EventList
                                'Set the icon
                                If CType(Me.Rows(e.RowIndex).Cells("Date").Value, Date) < TELLERA.Common.Functions.GetTodayOffSet() Then
                                    If Me.Rows(e.RowIndex).Cells("Deleted").Value <> 0 Then
                                        e.Value = My.Resources.FolderClosedDeletedDisabled
                                    ElseIf CType(Me.Rows(e.RowIndex).Cells("StatusTypeID").Value, Constants.StatusType) = Constants.StatusType.Cancelled Then
                                        e.Value = My.Resources.FolderClosedCancelledDisabled
                                    ElseIf Me.Rows(e.RowIndex).Cells("ServiceOrders").Value <> 0 Then
                                        e.Value = My.Resources.FolderClosedSODisabled
                                    Else
                                        e.Value = My.Resources.FolderClosedDisabled
                                    End If
                                Else
                                    If Me.Rows(e.RowIndex).Cells("Deleted").Value <> 0 Then
                                        e.Value = My.Resources.FolderClosedDeleted
                                    ElseIf CType(Me.Rows(e.RowIndex).Cells("StatusTypeID").Value, Constants.StatusType) = Constants.StatusType.Cancelled Then
                                        e.Value = My.Resources.FolderClosedCancelled
                                    ElseIf Me.Rows(e.RowIndex).Cells("ServiceOrders").Value <> 0 Then
                                        e.Value = My.Resources.FolderClosedSO
                                    Else
                                        e.Value = My.Resources.FolderClosed
                                    End If
                                End If

                                'Set the Foreground color
                                If Me.Rows(e.RowIndex).Cells("Deleted").Value <> 0 _
                                OrElse Me.Rows(e.RowIndex).Cells("RoomAccess").Value = 0 _
                                OrElse Me.Rows(e.RowIndex).Cells("StatusAccess").Value = 0 Then
                                    ' The disabled color goes on the row's DefaultCellStyle, so
                                    ' the whole row is drawn in it, not just the icon cell; rows
                                    ' with full access are not touched here.
                                    Me.Rows(e.RowIndex).DefaultCellStyle.ForeColor = TELLERA.Common.Globals.Variables.NavigatorDisabledTreeNodeColor
                                End If

                                'Set the background color
                                If Me.Rows(e.RowIndex).Cells("Invoiced").Value <> 0 Then
                                    ' Only the icon cell takes the invoiced back color;
                                    ' Color.Empty falls back to the grid's own styles.
                                    Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor = TELLERA.Common.Globals.Variables.TELLERAUser.NavigatorInvoicedBackColor
                                Else
                                    Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor = Color.Empty
                                End If

                            ' Booking rows take their start time and status from the BookingNode
                            ' in treNavigatorNode, not from the row. Every row therefore shares
                            ' the same past or cancelled state, and only the per-row Deleted flag
                            ' differs. treNavigatorNode must hold a BookingNode here, or the cast
                            ' fails.
                            Case Constants.NavigatorListType.BookingList
                                'Set the icon
                                If CType(treNavigatorNode, BookingNode).TimeBookingStart < TELLERA.Common.Functions.GetTodayOffSet() Then
                                    If Me.Rows(e.RowIndex).Cells("Deleted").Value <> 0 Then
                                        e.Value = My.Resources.FolderClosedDeletedDisabled
                                    ElseIf CType(treNavigatorNode, BookingNode).StatusType = Constants.StatusType.Cancelled Then
                                        e.Value = My.Resources.FolderClosedCancelledDisabled
                                    Else
                                        e.Value = My.Resources.FolderClosedDisabled
                                    End If
                                Else
                                    If Me.Rows(e.RowIndex).Cells("Deleted").Value <> 0 Then
                                        e.Value = My.Resources.FolderClosedDeleted
                                    ElseIf CType(treNavigatorNode, BookingNode).StatusType = Constants.StatusType.Cancelled Then
                                        e.Value = My.Resources.FolderClosedCancelled
                                    Else
                                        e.Value = My.Resources.FolderClosed
                                    End If
                                End If

                                'Set the Foreground color
                                If Me.Rows(e.RowIndex).Cells("Deleted").Value <> 0 _
                                OrElse Me.Rows(e.RowIndex).Cells("CategoryAccess").Value = 0 Then
                                    Me.Rows(e.RowIndex).DefaultCellStyle.ForeColor = TELLERA.Common.Globals.Variables.NavigatorDisabledTreeNodeColor
                                End If

                                'set the background color
                                If Me.Rows(e.RowIndex).Cells("Invoiced").Value <> 0 Then
                                    Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor = TELLERA.Common.Globals.Variables.TELLERAUser.NavigatorInvoicedBackColor
                                Else
                                    Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor = Color.Empty
                                End If

                            Case Constants.NavigatorListType.ServiceOrderList
                                'Set the icon
                                If Me.Rows(e.RowIndex).Cells("Deleted").Value <> 0 Then
                                    e.Value = My.Resources.ItemDeleted
                                Else
                                    e.Value = My.Resources.Item
                                End If

                                'SET THE BACKGROUND COLOR
                                If Me.Rows(e.RowIndex).Cells("Invoiced").Value <> 0 Then
                                    Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor = TELLERA.Common.Globals.Variables.TELLERAUser.NavigatorInvoicedBackColor
                                Else
                                    Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor = Color.Empty
                                End If

                                'set the price column
                                If blnSODPriceColumn Then
                                    ' The price text is built from the row's pricing fields and
                                    ' written into the row's "Price" cell value, not into e.Value,
                                    ' so it ends up in the bound data. Each amount uses the row's
                                    ' own symbol when blnCurrencySymbolColumn is set, else the
                                    ' standard currency format. The discount is formatted "p4" and
                                    ' passed through TrimPercent.
                                    Dim strPrice, strHalfDayPrice, strFullDayPrice, strMinimumCharge, strMaxCharge, strFlatCharge As String
                                    Dim strPricingMethod As String = String.Empty
                                    Dim strDiscount As String
                                    Dim blnPercent, blnFlatAmount, blnMinimumCharge, blnMaxCharge As Boolean

                                    ' The row's own Symbol and TrailingSymbol are used when the
                                    ' data has both columns. Otherwise the standard
                                    ' TELLERACurrencyFormat applies.
                                    If blnCurrencySymbolColumn Then
                                        strPrice = Format(Me.Rows(e.RowIndex).Cells("UnitPrice").Value, TELLERA.Common.Globals.Functions.CurrencyFormat(CStr(Me.Rows(e.RowIndex).Cells("Symbol").Value), CBool(Me.Rows(e.RowIndex).Cells("TrailingSymbol").Value)))
                                        strHalfDayPrice = Format(Me.Rows(e.RowIndex).Cells("HalfDayPrice").Value, TELLERA.Common.Globals.Functions.CurrencyFormat(CStr(Me.Rows(e.RowIndex).Cells("Symbol").Value), CBool(Me.Rows(e.RowIndex).Cells("TrailingSymbol").Value)))
                                        strFullDayPrice = Format(Me.Rows(e.RowIndex).Cells("FullDayprice").Value, TELLERA.Common.Globals.Functions.CurrencyFormat(CStr(Me.Rows(e.RowIndex).Cells("Symbol").Value), CBool(Me.Rows(e.RowIndex).Cells("TrailingSymbol").Value)))
                                        strMinimumCharge = Format(Me.Rows(e.RowIndex).Cells("MinimumCharge").Value, TELLERA.Common.Globals.Functions.CurrencyFormat(CStr(Me.Rows(e.RowIndex).Cells("Symbol").Value), CBool(Me.Rows(e.RowIndex).Cells("TrailingSymbol").Value)))
                                        strMaxCharge = Format(Me.Rows(e.RowIndex).Cells("MaxCharge").Value, TELLERA.Common.Globals.Functions.CurrencyFormat(CStr(Me.Rows(e.RowIndex).Cells("Symbol").Value), CBool(Me.Rows(e.RowIndex).Cells("TrailingSymbol").Value)))
                                        strFlatCharge = Format(Me.Rows(e.RowIndex).Cells("FlatAmount").Value, TELLERA.Common.Globals.Functions.CurrencyFormat(CStr(Me.Rows(e.RowIndex).Cells("Symbol").Value), CBool(Me.Rows(e.RowIndex).Cells("TrailingSymbol").Value)))

                                    Else
                                        strPrice = Format(Me.Rows(e.RowIndex).Cells("UnitPrice").Value, Constants.TELLERACurrencyFormat)
                                        strHalfDayPrice = Format(Me.Rows(e.RowIndex).Cells("HalfDayPrice").Value, Constants.TELLERACurrencyFormat)
                                        strFullDayPrice = Format(Me.Rows(e.RowIndex).Cells("FullDayprice").Value, Constants.TELLERACurrencyFormat)
                                        strMinimumCharge = Format(Me.Rows(e.RowIndex).Cells("MinimumCharge").Value, Constants.TELLERACurrencyFormat)
                                        strMaxCharge = Format(Me.Rows(e.RowIndex).Cells("MaxCharge").Value, Constants.TELLERACurrencyFormat)
                                        strFlatCharge = Format(Me.Rows(e.RowIndex).Cells("FlatAmount").Value, Constants.TELLERACurrencyFormat)
                                    End If

                                    strDiscount = TELLERA.Common.Globals.Functions.TrimPercent(Format(Me.Rows(e.RowIndex).Cells("DiscountPercent").Value, "p4"))

                                    ' A zero amount drops its phrase. Example for
                                    ' SetRatePerEventHour with FlatAmount 50, UnitPrice 25,
                                    ' MinimumCharge 100, MaxCharge 0 and DiscountPercent 0.1: the
                                    ' text is the flat amount, " plus ", the price, " per Event
                                    ' hr.", ", Min. " and the minimum, then " with ", the discount
                                    ' and " discount". The Max phrase is left out because
                                    ' MaxCharge is 0.
                                    blnPercent = Me.Rows(e.RowIndex).Cells("DiscountPercent").Value <> 0
                                    blnFlatAmount = Me.Rows(e.RowIndex).Cells("FlatAmount").Value <> 0
                                    blnMinimumCharge = Me.Rows(e.RowIndex).Cells("MinimumCharge").Value <> 0
                                    blnMaxCharge = Me.Rows(e.RowIndex).Cells("MaxCharge").Value <> 0

                                    ' A pricing method with no matching Case leaves
                                    ' strPricingMethod empty, so the Price cell is blanked.
                                    Select Case TELLERA.Common.Globals.Functions.GetPricingMethod(Me.Rows(e.RowIndex).Cells("PricingMethod").Value.ToString)
                                        Case Constants.PricingMethod.FixedHybridPerEventHour
                                            strPricingMethod = strHalfDayPrice & " Half Day, " & strFullDayPrice & " Full Day based on Event hours" & IIf(blnPercent, " with " & strDiscount & " discount", String.Empty)
                                        Case Constants.PricingMethod.FixedHybridPerReservedHour
                                            strPricingMethod = strHalfDayPrice & " Half Day, " & strFullDayPrice & " Full Day based on Reserved hours" & IIf(blnPercent, " with " & strDiscount & " discount", String.Empty)
                                        Case Constants.PricingMethod.FixedHybridPerServiceHour
                                            strPricingMethod = strHalfDayPrice & " Half Day, " & strFullDayPrice & " Full Day based on Service hours" & IIf(blnPercent, " with " & strDiscount & " discount", String.Empty)
                                        Case Constants.PricingMethod.SetRatePerEventHour
                                            strPricingMethod = IIf(blnFlatAmount, strFlatCharge & " plus ", String.Empty) & strPrice & " per Event hr." & IIf(blnMinimumCharge, ", Min. " & strMinimumCharge, String.Empty) & IIf(blnMaxCharge, ", Max. " & strMaxCharge, String.Empty) & IIf(blnPercent, " with " & strDiscount & " discount", String.Empty)
                                        Case Constants.PricingMethod.SetRatePerReservedHour
                                            strPricingMethod = IIf(blnFlatAmount, strFlatCharge & " plus ", String.Empty) & strPrice & " per Reserved hr." & IIf(blnMinimumCharge, ", Min. " & strMinimumCharge, String.Empty) & IIf(blnMaxCharge, ", Max. " & strMaxCharge, String.Empty) & IIf(blnPercent, " with " & strDiscount & " discount", String.Empty)
                                        Case Constants.PricingMethod.SetRatePerServiceHour
                                            strPricingMethod = IIf(blnFlatAmount, strFlatCharge & " plus ", String.Empty) & strPrice & " per Service hr." & IIf(blnMinimumCharge, ", Min. " & strMinimumCharge, String.Empty) & IIf(blnMaxCharge, ", Max. " & strMaxCharge, String.Empty) & IIf(blnPercent, " with " & strDiscount & " discount", String.Empty)
                                        Case Constants.PricingMethod.SetRatePerUnitOfMeasure
                                            strPricingMethod = strPrice & " per hr." & IIf(blnMinimumCharge, ", Min. " & strMinimumCharge, String.Empty) & IIf(blnMaxCharge, ", Max. " & strMaxCharge, String.Empty) & IIf(blnPercent, " with " & strDiscount & " discount", String.Empty)
                                        Case Constants.PricingMethod.SetRateFlatAmount
                                            strPricingMethod = strPrice & IIf(blnPercent, " with " & strDiscount & " discount.", String.Empty)
                                    End Select
                                    Me.Rows(e.RowIndex).Cells("Price").Value = strPricingMethod
                                End If


                            ' List types without per-row state get one fixed icon for every row.
                            Case Constants.NavigatorListType.Properties
                                e.Value = My.Resources.Properties

                            Case Constants.NavigatorListType.Attachment
                                e.Value = My.Resources.Attachment

                            Case Constants.NavigatorListType.Drawing
                                e.Value = My.Resources.Drawing

                            ' Deleted takes precedence over Alert, so a deleted alert still shows
                            ' the deleted comment icon.
                            Case Constants.NavigatorListType.Comment
                                'Set the icon
                                If Me.Rows(e.RowIndex).Cells("Deleted").Value <> 0 Then
                                    e.Value = My.Resources.CommentDeleted
                                ElseIf CBool(Me.Rows(e.RowIndex).Cells("Alert").Value) Then
                                    e.Value = My.Resources.Alert
                                Else
                                    e.Value = My.Resources.Comment
                                End If

                            Case Constants.NavigatorListType.Notification
                                'Set the icon
                                If Me.Rows(e.RowIndex).Cells("Deleted").Value <> 0 Then
                                    e.Value = My.Resources.ReminderDeleted
                                Else
                                    e.Value = My.Resources.Reminder
                                End If

                            Case Constants.NavigatorListType.UDF
                                'Set the icon
                                If Me.Rows(e.RowIndex).Cells("Deleted").Value <> 0 Then
                                    e.Value = My.Resources.UDFDeleted
                                Else
                                    e.Value = My.Resources.UDF
                                End If

                            ' Without a ShowHistoryIcon column in the data, every row shows the
                            ' history icon. With the column, a zero value shows the blank image
                            ' instead.
                            Case Constants.NavigatorListType.ChangeHistory
                                'Set the icon
                                If Not blnShowHistoryIconColumn OrElse Me.Rows(e.RowIndex).Cells("ShowHistoryIcon").Value <> 0 Then
                                    e.Value = My.Resources.History
                                Else
                                    e.Value = My.Resources.Blank
                                End If

                            Case Constants.NavigatorListType.EventTransactions
                                e.Value = My.Resources.Transaction

                            Case Constants.NavigatorListType.Email
                                e.Value = My.Resources.Email

                            Case Constants.NavigatorListType.Selection
                                e.Value = My.Resources.Selection

                            Case Constants.NavigatorListType.BillingReferences
                                e.Value = My.Resources.BillingReferenceAllocation

                            Case Constants.NavigatorListType.BillingReferencesWithDetails
                                e.Value = My.Resources.BillingReferenceAllocation

                            Case Constants.NavigatorListType.WebRequests
                                e.Value = My.Resources.WebRequestDetail

                        End Select
                    End If
                End If

                ' Group-browse icons are fixed per list type, except for user lists, where
                ' GroupStatusID chooses. A status outside the three cases leaves e.Value as the
                ' grid supplied it.
                If blnGroupBrowse Then
                    If Me.Columns(e.ColumnIndex) Is colIcon Then
                        Select Case intGroupBrowseListType
                            Case Constants.GroupBrowseListType.User, Constants.GroupBrowseListType.UserGroups
                                Select Case CType(Me.Rows(e.RowIndex).Cells("GroupStatusID").Value, Constants.GroupStatus)
                                    Case Constants.GroupStatus.Deleted
                                        e.Value = My.Resources.GroupBad
                                    Case Constants.GroupStatus.Existing
                                        e.Value = My.Resources.Group
                                    Case Constants.GroupStatus.NewPendingSave
                                        e.Value = My.Resources.GroupWarning
                                End Select

                            Case Constants.GroupBrowseListType.Properties
                                e.Value = My.Resources.Properties

                            Case Constants.GroupBrowseListType.Contacts
                                e.Value = My.Resources.Contact

                            Case Constants.GroupBrowseListType.Reminder
                                e.Value = My.Resources.Reminder

                            Case Constants.GroupBrowseListType.Comment
                                e.Value = My.Resources.Comment

                            Case Constants.GroupBrowseListType.Attachment
                                e.Value = My.Resources.Attachment

                            Case Constants.GroupBrowseListType.UDF
                                e.Value = My.Resources.UDF

                            Case Constants.GroupBrowseListType.ServiceOrderList
                                e.Value = My.Resources.FolderClosed

                            Case Constants.GroupBrowseListType.EventTransactions
                                e.Value = My.Resources.BillingReference

                            Case Constants.GroupBrowseListType.EventPONumbers
                                e.Value = My.Resources.PONumber

                            Case Constants.GroupBrowseListType.EventPayments
                                e.Value = My.Resources.Calculation

                            Case Constants.GroupBrowseListType.WebUser
                                e.Value = My.Resources.WebUser

                        End Select
                    End If
                End If

                ' Percent columns get their display text from the numeric value, with Nothing or
                ' null becoming 0, formatted "p4" and passed through TrimPercent. This replaces
                ' the "p4" column format that SetDataGridView sets.
                If Me.gintPercentColumns.Contains(e.ColumnIndex) Then
                    e.Value = TELLERA.Common.Globals.Functions.TrimPercent(Format(TELLERA.Common.Globals.Functions.Nz(e.Value, 0), "p4"))
                End If

                ' Columns recognised by header name are formatted from the raw cell value,
                ' whatever the format lists say; a null cell keeps the default display. "Date
                ' Added" and similar use the user's short date-time format, weekday columns the
                ' full day name, "Month" the full month name and "Year" four digits.
                If Not TELLERA.Common.Globals.Functions.IsNull(Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                    Select Case Me.Columns(e.ColumnIndex).Name
                        Case "Date Added", "Date Changed", "Date Deleted", "Notification Date", "Date Reviewed", "Trx Date", "Last Sync", "Date Sent", "Check In Time", "Check Out Time"
                            e.Value = Format(Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
                        Case "Booking Day Of The Week", "Weekday"
                            e.Value = Format(Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, "dddd")
                        Case "Month"
                            e.Value = Format(Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, "MMMM")
                        Case "Year"
                            e.Value = Format(Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, "yyyy")
                    End Select
                End If

                ' The row's own currency symbol is used only when both the value and Symbol are
                ' present. Other money cells keep the TELLERACurrencyFormat set on the column.
                If blnCurrencySymbolColumn AndAlso gintMoneyColumns.Contains(e.ColumnIndex) AndAlso Not TELLERA.Common.Globals.Functions.IsNull(Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) AndAlso Not TELLERA.Common.Globals.Functions.IsNull(Me.Rows(e.RowIndex).Cells("Symbol").Value) Then
                    e.Value = Format(Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, TELLERA.Common.Globals.Functions.CurrencyFormat(CStr(Me.Rows(e.RowIndex).Cells("Symbol").Value), CBool(Me.Rows(e.RowIndex).Cells("TrailingSymbol").Value)))
                End If

            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reordering a column counts as a layout change. It enables saving and drops the captured
    ''' last-column width, because another column may now sit in the last position.
    ''' </summary>
    Private Sub DataGridView_ColumnDisplayIndexChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs)
        blnSaveGridColumns = True
        intLastColumnInitialWidth = 0
        SaveGridColumns()
    End Sub

    ''' <summary>
    ''' Attached only after the first mouse press, so autosizing during setup is never saved. After
    ''' saving, the remaining width is refilled. When the filled column sits at the last display
    ''' position, the guard below also stops that refill from re-entering this handler.
    ''' </summary>
    Private Sub DataGridView_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs)
        Try
            'if last column, don't save width as the bottomost columns dims change as the form moves
            If e.Column.DisplayIndex <> Me.ColumnsVisible - 1 Then
                blnSaveGridColumns = True
                SaveGridColumns()
                SetLastColumnWidth()
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handles both content click and content double click, toggling the bound value itself: a null
    ''' cell becomes True, and any other value is negated. FilterChecked then applies the "(all)"
    ''' row rules, and CheckChanged reports the cell's edited value. Clicks on other column types,
    ''' and on the header row (RowIndex -1), are ignored.
    ''' </summary>
    Private Sub DataGridView_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Me.CellContentClick, Me.CellContentDoubleClick
        Try

            If TypeOf Me.Columns(e.ColumnIndex) Is System.Windows.Forms.DataGridViewCheckBoxColumn Then
                If e.RowIndex >= 0 Then
                    If TELLERA.Common.Globals.Functions.IsNull(Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                        Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = True
                    Else
                        Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                    End If
                    'filter the checkbox display when its clicked
                    FilterChecked(CType(sender, DataGridView), e.RowIndex)

                    RaiseEvent CheckChanged(Me, e, CBool(CType(Me.Rows(e.RowIndex).Cells(e.ColumnIndex), System.Windows.Forms.DataGridViewCheckBoxCell).EditedFormattedValue))
                End If
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' DataBindingComplete can fire several times per source; the flag limits the setup to the
    ''' first time after each DataSource assignment.
    ''' </summary>
    Private Sub DataGridView_DataBindingComplete(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewBindingCompleteEventArgs) Handles Me.DataBindingComplete
        If blnDataSourceChanged Then
            SetDataGridView()
        End If
    End Sub

    ''' <summary>
    ''' The base call is what raises DoubleClick, so skipping it also skips the blnDoubleClicked
    ''' flag and OpenItem. A double click on a column border, shown by the SizeWE cursor, or with no
    ''' row selected, therefore opens nothing.
    ''' </summary>
    Protected Overrides Sub OnDoubleClick(ByVal e As System.EventArgs)
        If Not Me.Cursor = Cursors.SizeWE Then
            'prevent double click event from occurring when enlarging columns
            If Not RowSelected Is Nothing Then
                MyBase.OnDoubleClick(e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The timer defers SetEvents until after the current binding work finishes. SetEvents disables
    ''' the timer first, so each SetDataGridView leads to one run.
    ''' </summary>
    Private Sub tmrSetEvents_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrSetEvents.Tick
        SetEvents()
    End Sub

    Private Sub DataGridView_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        SetEnabled()
    End Sub

    ''' <summary>
    ''' The first press after a binding attaches the width and display-order handlers. Every press
    ''' then snapshots the IDs of the selected rows for DataGridView_Sorted, skipping rows that are
    ''' new, that lack the ID column or whose ID is null. A right press shows the ContextMenu, when
    ''' one is set, at the press point.
    ''' </summary>
    Private Sub DataGridView_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        Try
            If Not blnColumnWidthEventsSet AndAlso Not Me.DesignMode Then
                'add width events now that user has initialized form
                blnColumnWidthEventsSet = True
                AddHandler MyBase.ColumnWidthChanged, AddressOf DataGridView_ColumnWidthChanged
                AddHandler MyBase.ColumnDisplayIndexChanged, AddressOf DataGridView_ColumnDisplayIndexChanged
            End If

            If RowSelected Is Nothing OrElse Rows.Count = 0 Then
                gobjIDs.Clear()
            Else
                If intIDColumn = -9999 Then intIDColumn = intColumnsVisible

                'save which items are selected through their ID
                gobjIDs.Clear()
                For Each drvbrow As DataGridViewRow In MyBase.SelectedRows
                    If Not drvbrow.IsNewRow AndAlso Columns.Count - 1 >= intIDColumn AndAlso Not TELLERA.Common.Globals.Functions.IsNull(drvbrow.Cells(intIDColumn).Value) Then
                        gobjIDs.Add(drvbrow.Cells(intIDColumn).Value)
                    End If
                Next
            End If

            'alert context menu of mouse click
            If e.Button = Windows.Forms.MouseButtons.Right AndAlso Not Me.ContextMenu Is Nothing Then Me.ContextMenu.Show(Me, e.Location)

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' OpenItem is raised on the mouse release that follows an accepted double click, with the
    ''' mouse arguments as its EventArgs.
    ''' </summary>
    Private Sub DataGridView_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If blnDoubleClicked Then
            blnDoubleClicked = False
            RaiseEvent OpenItem(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Sorting reorders the rows, so row styles from SetSpecialColumns are applied again and row
    ''' heights recalculated. Selection is then rebuilt from the IDs captured at the last mouse
    ''' press. SelectItem adds to the selection without clearing it, so several IDs give a multi-row
    ''' selection. Selection changes made by keyboard since that press are not in the snapshot.
    ''' </summary>
    Private Sub DataGridView_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Sorted
        Try
            ClearSelection()
            SetSpecialColumns()
            MyBase.AutoResizeRows(Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells)

            For Each objID As Object In gobjIDs
                SelectItem(objID.ToString)
            Next

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Static locals here persist per instance across calls, so each of the first two blocks runs
    ''' only the first time the grid becomes visible. That first display clears the default
    ''' selection, unless SelectFirstRow is on or SelectItem already chose a row, and applies the
    ''' row styles. Column sizing deferred by SetColumnWidths runs here, unless a saved layout has
    ''' been applied.
    ''' </summary>
    Private Sub DataGridView_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Static blnSetFirstRow As Boolean
        Static blnSetSpecialColumns As Boolean

        Try

            If Me.Visible Then

                If Not blnSelectFirstRow AndAlso Not blnSetFirstRow Then
                    blnSetFirstRow = True
                    If Not blnItemSelected Then
                        'prevent 1st item from being selected
                        ClearSelection()
                    End If
                End If

                If Not blnSetSpecialColumns Then
                    blnSetSpecialColumns = True
                    SetSpecialColumns()
                End If

                'set column widths when form was initially hidden and tab page was selected (rather set columns widths to zero)
                If blnSetColumnWidthsOnVisible Then
                    blnSetColumnWidthsOnVisible = False

                    'only passing for first time datagrid is initialized before setting columns differently based on user selections
                    If Not blnColumnsSaved Then
                        SetColumnWidths()
                        SetLastColumnWidth()
                    End If
                End If
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Type-ahead for read-only grids: a letter or digit without Alt or Ctrl selects the first row
    ''' whose text starts with that character, ignoring case. The text is read from column 1 when
    ''' column 0 is an image column, and from column 0 otherwise. The search always starts at the
    ''' top, so pressing the same key again reselects the same row. OnSelectionChanged then moves
    ''' the current cell to that row, which scrolls it into view.
    ''' </summary>
    Private Sub DataGridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If Columns.Count > 0 AndAlso Me.ReadOnly AndAlso Not e.Alt AndAlso Not e.Control Then
                Select Case e.KeyCode
                    Case Keys.D0, Keys.D1, Keys.D2, Keys.D3, Keys.D4, Keys.D5, Keys.D6, Keys.D7, Keys.D8, Keys.D9, Keys.A, Keys.B, Keys.C, Keys.D, Keys.E, Keys.F, Keys.G, Keys.H, Keys.I, Keys.J, Keys.K, Keys.L, Keys.M, Keys.N, Keys.O, Keys.P, Keys.Q, Keys.R, Keys.S, Keys.T, Keys.U, Keys.V, Keys.W, Keys.X, Keys.Y, Keys.Z
                        Dim intColumn As Integer
                        Dim strKey As String

                        If TypeOf Columns(0) Is System.Windows.Forms.DataGridViewImageColumn Then
                            intColumn = 1
                        End If

                        strKey = e.KeyCode.ToString.ToUpper

                        Select Case e.KeyCode
                            Case Keys.D0, Keys.D1, Keys.D2, Keys.D3, Keys.D4, Keys.D5, Keys.D6, Keys.D7, Keys.D8, Keys.D9
                                ' Digit keys are named "D0" to "D9", so stripping the "D" leaves
                                ' the digit: Keys.D5 matches text starting with "5". The letter D
                                ' is outside this Case and stays "D".
                                strKey = strKey.Replace("D", String.Empty)
                        End Select

                        For Each drvbrow As DataGridViewRow In Rows
                            If drvbrow.Cells(intColumn).Value.ToString.ToUpper.StartsWith(strKey) Then
                                ClearSelection()

                                drvbrow.Selected = True
                                Exit For
                            End If
                        Next
                End Select
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub

    ''' <summary>
    ''' The KeyDown event is raised from MyBase.OnKeyDown. When the grid is on
    ''' frmBuildingComboBoxList, the Return key is marked handled here, and neither the type-ahead
    ''' handler nor the base grid's key handling sees it.
    ''' </summary>
    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            'prevent return key from cancelling dialog
            If e.KeyCode = Keys.Return AndAlso TypeOf Me.FindForm Is frmBuildingComboBoxList Then
                e.Handled = True
            Else
                MyBase.OnKeyDown(e)
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub DataGridView_HandleCreated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        Try
            ' A DPISettings value of 120 raises the row template height to 22 pixels for rows
            ' created afterwards; other values leave the designer height.
            If Not TELLERA.Common.Globals.Variables.TELLERASettings Is Nothing AndAlso Not Me.RowTemplate Is Nothing AndAlso TELLERA.Common.Globals.Variables.TELLERASettings.DPISettings = 120 Then
                Me.RowTemplate.Height = 22
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub


    ''' <summary>
    ''' With more than one visible column, the first resize after each binding or reorder captures
    ''' the width of the column at index ColumnsVisible - 1, using 100 when it is over 300. Every
    ''' resize then refills the last column through SetLastColumnWidth. A single-column grid is
    ''' skipped because that column already uses Fill mode.
    ''' </summary>
    Private Sub DataGridView_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Try

            If ColumnsVisible <> 1 Then

                If Columns.Count > 0 AndAlso intLastColumnInitialWidth = 0 AndAlso ColumnsVisible <= Columns.Count Then
                    intLastColumnInitialWidth = Columns(ColumnsVisible - 1).Width
                    'An "initial" width of > 300 is because the DataGridView is set to autosize,
                    'we need the original width THAT THE USER SET, NOT the last autosized width
                    If intLastColumnInitialWidth > 300 Then
                        intLastColumnInitialWidth = 100
                    End If
                End If

                SetLastColumnWidth()
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub DataGridView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        blnDoubleClicked = True
    End Sub

#End Region

#Region " Class Functions "

#Region " Enable/Display Functions"

    ''' <summary>
    ''' Disabled grids get the control color for the background and default cell back color.
    ''' SetSpecialColumns runs again because its row styles are clones of DefaultCellStyle taken
    ''' when it last ran, which would still hold the old back color.
    ''' </summary>
    Private Sub SetEnabled()
        Try
            If Me.DesignMode Then Exit Sub

            If Me.Enabled Then
                Me.BackgroundColor = SystemColors.Window
                Me.DefaultCellStyle.BackColor = SystemColors.Window
            Else
                Me.BackgroundColor = SystemColors.Control
                Me.DefaultCellStyle.BackColor = SystemColors.Control
            End If

            SetSpecialColumns()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once per DataSource assignment, from DataBindingComplete, and expects the source to be
    ''' a DataView, since it reads the table through CType. Order matters: the checkbox column goes
    ''' in at 0, the icon column at 0 ahead of it, then the EventList color column at 1, so all
    ''' index lists must account for these. After formats, frozen columns and hiding, it applies row
    ''' styles, sizes columns, sets the enabled colors and starts the timer that runs SetEvents.
    ''' </summary>
    Public Sub SetDataGridView()
        ' False only during the first call on this instance. On that call SetSpecialColumns runs
        ' here only for tables with ExceedsBuildingHours or SystemRecord columns, though
        ' SetEnabled at the end of this method applies row styles in every case.
        Static blnSetSpecialColumns As Boolean

        Try
            If DesignMode OrElse Not blnDataSourceChanged Then Exit Sub

            blnExceedsBuildingHours = False

            'set bolean to false so if called again first time function will exit
            blnDataSourceChanged = False

            'reset initial width
            intLastColumnInitialWidth = 0

            'if datasource changes, do not set columnwidth changed events
            RemoveHandler MyBase.ColumnWidthChanged, AddressOf DataGridView_ColumnWidthChanged
            RemoveHandler MyBase.ColumnDisplayIndexChanged, AddressOf DataGridView_ColumnDisplayIndexChanged
            blnColumnWidthEventsSet = False

            ' With nothing bound, or no columns yet, the method exits after clearing the flag, so
            ' the setup is not retried until DataSource is assigned again.
            If MyBase.DataSource Is Nothing OrElse MyBase.Columns.Count = 0 Then Exit Sub

            NotesColumns = New System.Collections.Generic.List(Of Integer)

            ' A format left unset (Nothing compares equal to an empty string in VB) falls back to
            ' the user's short date-plus-day or time format; a DateFormat or TimeFormat set before
            ' binding wins.
            If strDateFormat = String.Empty Then strDateFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay
            If strTimeFormat = String.Empty Then strTimeFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime

            ' The checkbox value is stored in a Boolean "Checked" column, added to the DataView's
            ' table when missing, so ticks live in the data and survive sorting. The grid column
            ' binds to it through DataPropertyName.
            If blnCheckBoxes Then
                If Me.Columns.Count = 0 OrElse Me.colCheckbox Is Nothing OrElse Not Columns.Contains(colCheckbox) Then
                    colCheckbox = New DataGridViewCheckBoxColumn

                    'set up the checkbox column
                    If Not MyBase.DataSource Is Nothing Then
                        Dim dvwBrowse As DataView = CType(MyBase.DataSource, DataView)
                        'see if data source already has a checked column
                        If Not dvwBrowse.Table.Columns.Contains("Checked") Then
                            'add column 
                            dvwBrowse.Table.Columns.Add("Checked", System.Type.GetType("System.Boolean"))
                        End If
                        colCheckbox.DataPropertyName = "Checked"
                    End If
                End If
                If Not colCheckbox Is Nothing Then
                    If Not Columns.Contains(colCheckbox) Then
                        colCheckbox.DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                        colCheckbox.Width = 20
                        colCheckbox.Resizable = DataGridViewTriState.False
                        colCheckbox.ReadOnly = False
                        Columns.Insert(0, colCheckbox)
                    End If
                End If
            End If

            If blnNavigator Then
                If Me.Columns.Count = 0 OrElse Me.colIcon Is Nothing Then  'cause could be deleted
                    colIcon = New DataGridViewImageColumn
                    colIcon.DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopCenter
                    colIcon.Width = 20
                    colIcon.Resizable = DataGridViewTriState.False
                    Columns.Insert(0, colIcon)
                End If

                Select Case intListType
                    Case Constants.NavigatorListType.EventList
                        If Me.Columns.Count = 0 OrElse Me.colColor Is Nothing Then
                            Me.Columns.Remove("EventColor")
                            colColor = New TELLERA.Common.Controls.ColorColumn
                            colColor.SortMode = DataGridViewColumnSortMode.Automatic
                            colColor.DataPropertyName = "EventColor"
                            Columns.Insert(1, colColor)
                        End If

                    Case Constants.NavigatorListType.ServiceOrderList
                        ' Price text is composed only for these four categories; treNavigatorNode
                        ' must be a ServiceOrderNode for the cast.
                        Select Case CType(treNavigatorNode, ServiceOrderNode).CategoryType
                            Case Constants.CategoryType.Catering, Constants.CategoryType.Decor, Constants.CategoryType.Staffing, Constants.CategoryType.Equipment
                                blnSODPriceColumn = True

                        End Select

                End Select
            End If

            If blnGroupBrowse Then
                If Me.Columns.Count = 0 OrElse Me.colIcon Is Nothing Then  'cause could be deleted
                    colIcon = New DataGridViewImageColumn
                    colIcon.Width = 20
                    colIcon.Resizable = DataGridViewTriState.False
                    Columns.Insert(0, colIcon)
                End If
            End If

            ' Marker columns and wrapped note columns are detected only for read-only or checkbox
            ' grids whose CellBorderStyle is not Single. Note columns are found by name fragments,
            ' for example "Special Instructions" or any name containing "Value" or "Comment". They
            ' wrap only when their grid index falls inside the shown range.
            If Me.ReadOnly OrElse blnCheckBoxes Then
                'set the column visible for user if the border styles not set to default in property window
                If Me.CellBorderStyle <> DataGridViewCellBorderStyle.Single Then

                    'Does it contain Special columns?
                    If CType(MyBase.DataSource, DataView).Table.Columns.Contains("Active") Then blnActiveColumn = True

                    If CType(MyBase.DataSource, DataView).Table.Columns.Contains("ExceedsBuildingHours") _
                    Then blnExceedsBuildingHoursColumn = True

                    If CType(MyBase.DataSource, DataView).Table.Columns.Contains("SystemRecord") Then blnSystemRecordColumn = True

                    If CType(MyBase.DataSource, DataView).Table.Columns.Contains("StateColor") Then blnStateColorColumn = True

                    If CType(MyBase.DataSource, DataView).Table.Columns.Contains("ShowHistoryIcon") Then blnShowHistoryIconColumn = True

                    'find the note columns and specify their column width to wrap
                    For Each dcl As DataColumn In CType(MyBase.DataSource, DataView).Table.Columns
                        If dcl.ColumnName.Contains("Note") OrElse dcl.ColumnName.Contains("Value") OrElse dcl.ColumnName.Contains("Special Instructions") OrElse dcl.ColumnName.Contains("Subject") OrElse dcl.ColumnName.Contains("Comment") OrElse dcl.ColumnName.Contains("Selections") Then

                            If Columns(dcl.ColumnName).Index < intColumnsVisible Then
                                NotesColumns.Add(Columns(dcl.ColumnName).Index)
                            End If

                        End If
                    Next
                End If
            End If

            ' Currency-symbol detection sits outside that condition, so it happens for every
            ' binding whose table has both columns.
            If CType(MyBase.DataSource, DataView).Table.Columns.Contains("Symbol") AndAlso CType(MyBase.DataSource, DataView).Table.Columns.Contains("TrailingSymbol") Then blnCurrencySymbolColumn = True

            'turn on the < wrap > style for specific columns
            For Each int As Integer In NotesColumns
                Columns(int).DefaultCellStyle.WrapMode = DataGridViewTriState.True
            Next

            'now format the column format
            If Not gintDateColumns Is Nothing Then
                ' Formats are applied by grid index, so every listed index must exist in the grid.
                ' An index that does not raises an exception, and the outer Catch ends the setup
                ' before hiding and sizing run.
                For Each int As Integer In gintDateColumns
                    Me.Columns(int).DefaultCellStyle.Format = strDateFormat
                Next
            End If

            If Not gintWeekDayColumns Is Nothing Then
                For Each int As Integer In gintWeekDayColumns
                    Me.Columns(int).DefaultCellStyle.Format = "dddd"
                Next
            End If


            If Not gintTimeColumns Is Nothing Then
                For Each int As Integer In gintTimeColumns
                    Me.Columns(int).DefaultCellStyle.Format = strTimeFormat
                Next
            End If

            If Not gintPercentColumns Is Nothing Then
                For Each int As Integer In gintPercentColumns
                    Me.Columns(int).DefaultCellStyle.Format = "p4"
                Next
            End If

            If Not Me.gintMoneyColumns Is Nothing Then
                For Each int As Integer In gintMoneyColumns
                    Me.Columns(int).DefaultCellStyle.Format = TELLERA.Common.Constants.TELLERACurrencyFormat
                Next
            End If

            If Not Me.gintDecimalColumns Is Nothing Then
                For Each int As Integer In gintDecimalColumns
                    ' Example: DecimalPlaces 3 gives the format "f3", so 2.5 shows as 2.500.
                    Me.Columns(int).DefaultCellStyle.Format = "f" & CStr(Me.intDecimalPlaces)
                Next
            End If

            If Not Me.gintFrozenColumns Is Nothing Then
                For Each int As Integer In gintFrozenColumns
                    Me.Columns(int).Frozen = True
                Next
            End If

            'apply gray color to subdued columns
            If Not gintSubduedColumns Is Nothing Then
                ' The rows' default fore color is reset on every binding, then each listed column
                ' gets ControlDarkDark as its own default fore color.
                RowsDefaultCellStyle.ForeColor = Color.Empty
                For Each int As Integer In gintSubduedColumns
                    Columns(int).DefaultCellStyle.ForeColor = SystemColors.ControlDarkDark
                Next
            End If

            'get initial set of columns which will not be shown
            Dim intInitiallyHiddenColumns As New System.Collections.Generic.List(Of Integer)
            ' Columns at or past ColumnsVisible that are not already listed as hidden are
            ' collected, and every non-image column is made resizable. Example: with six columns,
            ' ColumnsVisible 4 and HiddenColumns {1}, columns 1, 4 and 5 end up hidden and columns
            ' 0, 2 and 3 show.
            For Each drvbColumn As DataGridViewColumn In Columns
                If drvbColumn.Index >= intColumnsVisible AndAlso Not gintHiddenColumns.Contains(drvbColumn.Index) Then
                    intInitiallyHiddenColumns.Add(drvbColumn.Index)
                End If
                If Not TypeOf drvbColumn Is System.Windows.Forms.DataGridViewImageColumn Then drvbColumn.Resizable = DataGridViewTriState.True
            Next

            'any preset invisible column will remain so
            If Not gintHiddenColumns Is Nothing Then
                Dim intAutoMode As DataGridViewAutoSizeRowsMode

                ' CellFormatting is detached while visibility changes and reattached afterwards,
                ' and AutoSizeRowsMode is restored, so hiding columns neither runs the formatting
                ' code nor keeps a row sizing mode changed during the loop.
                RemoveHandler MyBase.CellFormatting, AddressOf DataGridView_CellFormatting
                intAutoMode = MyBase.AutoSizeRowsMode
                For Each int As Integer In gintHiddenColumns
                    Columns(int).Visible = False
                Next

                For Each int As Integer In intInitiallyHiddenColumns
                    Columns(int).Visible = False
                Next

                AddHandler MyBase.CellFormatting, AddressOf DataGridView_CellFormatting
                MyBase.AutoSizeRowsMode = intAutoMode
            End If

            'always reset special columns as content will be changing
            'remember to reset after autosize colsizing and rows
            If blnSetSpecialColumns OrElse blnExceedsBuildingHoursColumn OrElse blnSystemRecordColumn Then SetSpecialColumns()
            blnSetSpecialColumns = True  'initialize so special column settings will be maintained the first time they are displayed
            ClearSelection()
            ' False keeps SetColumnWidths from filling the last column; SetEvents does that when
            ' the timer fires.
            SetColumnWidths(False)

            ' Wrapped notes need variable row heights, so rows are made user-resizable and sized
            ' to content here; SetEvents later turns user row resizing off again.
            If NotesColumns.Count > 0 Then
                MyBase.AllowUserToResizeRows = True
                MyBase.AutoResizeRows(Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells)
            End If

            'make sure control starts off on the right foot
            SetEnabled()

            'enable events
            tmrSetEvents.Enabled = True

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' This public form also fills the last column afterwards, but only when layouts are not being
    ''' saved.
    ''' </summary>
    Public Sub SetColumnWidths()
        SetColumnWidths(True)
    End Sub

    ''' <summary>
    ''' This restores the earlier scroll row, autosizes the visible columns, then lets
    ''' TELLERAGridSettings.SetGrid apply the user's saved layout. A non-zero result from SetGrid
    ''' marks the columns as saved, so later width or order changes are saved as well.
    ''' </summary>
    Public Sub SetColumnWidths(ByVal blnSetLastColumn As Boolean)
        'scroll back to last row prior to a manual save if the type hasnt changed and they scroll changed
        If intLastRowIndex >= 0 AndAlso intLastRowIndex < Me.Rows.Count Then
            'scroll to last row of rows
            Me.FirstDisplayedScrollingRowIndex = intLastRowIndex
        End If

        ' Clearing the flag here means only the first rebinding after a type change loses the
        ' scroll position.
        blnTypeChanged = False

        If ColumnsVisible = 1 Then
            'if only one column make sure that the column always width the width of the grid
            MyBase.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Else
            'if form is initially set to hidden and user selects the tab page with the grid
            'set columnwidths to autosize, otherwise leave zero column width (avoids jitteriness when datagrid populates)
            If Not Me.Visible AndAlso TypeOf Me.Parent Is TabPage Then
                blnSetColumnWidthsOnVisible = True
            Else
                ' Icon, color and checkbox columns keep their fixed widths, and hidden columns are
                ' skipped. Up to 250 rows, every cell is measured; above that, only displayed
                ' cells, which bounds the cost on long lists but sizes to the visible rows only.
                For Each column As DataGridViewColumn In Me.Columns
                    If Not column Is Me.colIcon AndAlso Not column Is Me.colColor AndAlso Not column Is Me.colCheckbox Then
                        If column.Visible Then
                            If Rows.Count <= 250 Then
                                AutoResizeColumn(column.Index, DataGridViewAutoSizeColumnMode.AllCells)
                            Else
                                AutoResizeColumn(column.Index, DataGridViewAutoSizeColumnMode.DisplayedCells)
                            End If
                        End If
                    End If
                Next
            End If
        End If

        'due to autosizing bug
        If blnNavigator AndAlso intListType = Constants.NavigatorListType.EventList Then
            ' The color column width is set after autosizing; 0 in ColorColumnWidth means 30
            ' pixels.
            If sngColorColumnWidth = 0 Then
                colColor.Width = 30
            Else
                colColor.Width = CInt(sngColorColumnWidth)
            End If
        End If

        'save column widths if required 
        If blnSaveColumns Then
            'reset columns saved
            blnColumnsSaved = False
            blnSaveGridColumns = False

            'save user column choices
            Dim intResults As Integer
            ' The settings key matches SaveGridColumns. Service-order lists add the node's
            ' category type, so each category keeps a separate layout, and every other key passes
            ' category 0. SetGrid receives the form and this grid, and a non-zero result means a
            ' saved layout was applied.
            If blnNavigator Then
                'base the display code on if it is a Service Ordered List
                'save user column choices if subitem
                Select Case intListType
                    Case Constants.NavigatorListType.ServiceOrderList
                        intResults = Variables.TELLERAGridSettings.SetGrid(Me.FindForm, Me, intListType, CType(treNavigatorNode, ServiceOrderNode).CategoryType)
                    Case Else
                        intResults = Variables.TELLERAGridSettings.SetGrid(Me.FindForm, Me, intListType, CType(0, Constants.CategoryType))

                End Select
            ElseIf blnGroupBrowse Then
                intResults = Variables.TELLERAGridSettings.SetGrid(Me.FindForm, Me, intGroupBrowseListType, CType(0, Constants.CategoryType))

            ElseIf blnNotifications Then
                intResults = Variables.TELLERAGridSettings.SetGrid(Me.FindForm, Me, intNotificationType, CType(0, Constants.CategoryType))

            Else              'rest of the Browse grids
                intResults = Variables.TELLERAGridSettings.SetGrid(Me.FindForm, Me, intBrowseType, CType(0, Constants.CategoryType))

            End If
            blnColumnsSaved = intResults <> 0

            'Now that the columns have been saved again, let's save them
            blnSaveGridColumns = blnColumnsSaved
        End If

        'make sure last column sized correctly if not resaving column sort positions
        'if resetting column choices then will already be reset when saved
        If blnSetLastColumn Then
            If Not blnSaveColumns Then

                SetLastColumnWidth()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Stretches the column at display position ColumnsVisible - 1 so the shown columns fill the
    ''' grid, less row headers and the vertical scrollbar. Example: grid width 600, other visible
    ''' columns summing 400 and last column 100. Since 504 is under 600, the last column becomes 600
    ''' - 400 - 4 = 196, then 155 after a 41-pixel row header and 138 after a 17-pixel scrollbar.
    ''' Any exception, such as a width below a column's minimum, is discarded, leaving the
    ''' adjustments made so far.
    ''' </summary>
    Public Sub SetLastColumnWidth()
        Try
            Dim intSumColumnWidths As Integer
            Dim colLastColumn As System.Windows.Forms.DataGridViewColumn = Nothing
            ' Index fallback for when no layout is saved: each hidden column left of position
            ' ColumnsVisible - 1 lowers the index by one. Example: ColumnsVisible 5 and
            ' HiddenColumns {1, 2} give 4 - 2 = 2.
            Dim intLastColumnValue As Integer = ColumnsVisible - 1

            For Each int As Integer In HiddenColumns
                'if the column is hidden and has a lower index reduce the last column index
                If int < (ColumnsVisible - 1) Then
                    intLastColumnValue -= 1
                End If
            Next

            'get sum of column widths and last column
            For Each column As System.Windows.Forms.DataGridViewColumn In Me.Columns
                ' The visible column at the last display position is remembered; every other
                ' visible column adds to the sum, whatever its position.
                If column.Visible Then
                    If column.DisplayIndex = ColumnsVisible - 1 Then
                        colLastColumn = column
                    Else
                        intSumColumnWidths += column.Width
                    End If
                End If
            Next

            'if last columnwidth set, then set last column size
            If intLastColumnInitialWidth > 0 AndAlso Not colLastColumn Is Nothing Then colLastColumn.Width = intLastColumnInitialWidth

            'Fill the remaining space
            If intSumColumnWidths > 0 AndAlso _
                Not colLastColumn Is Nothing AndAlso _
                intSumColumnWidths + colLastColumn.Width + 4 < Me.Width AndAlso _
                Me.Width - intSumColumnWidths - 4 > 0 Then

                'actually not last column if hidden columns
                'changes the width of the gibberish column not the nth column
                If blnColumnsSaved Then
                    ' With a saved layout, the filler is found by display position, because saved
                    ' settings may have reordered the columns; otherwise the adjusted index is
                    ' used.
                    For Each col As DataGridViewColumn In Columns
                        If col.DisplayIndex = ColumnsVisible - 1 Then
                            'last column is looking at width of the column with a displayindex 5 (including other columns)
                            col.Width = Me.Width - intSumColumnWidths - 4
                        End If
                    Next

                Else
                    'this column is the one with the displayindex of the last column including rows with no display
                    'but the last column also refers to the last column on the table with no display index
                    'use the last displayed column-the second last
                    Columns(intLastColumnValue).Width = Me.Width - intSumColumnWidths - 4
                End If
            End If

            If RowHeadersVisible Then
                If blnColumnsSaved Then
                    For Each col As DataGridViewColumn In Columns
                        If col.DisplayIndex = ColumnsVisible - 1 Then
                            col.Width -= RowHeadersWidth
                        End If
                    Next
                Else
                    Columns(intLastColumnValue).Width -= RowHeadersWidth
                End If
            End If

            'The vertical scrollbar needs to be subtracted, unless it isn't visible (DataGridView hack)
            If VerticalScrollBar.CanFocus _
                AndAlso intSumColumnWidths > 0 _
                AndAlso intSumColumnWidths < Me.Width _
                AndAlso Me.Width - intSumColumnWidths - 4 > 0 Then
                ' The scrollbar width is subtracted whether or not the fill step above ran, as
                ' long as the sum of the other columns is below the grid width.
                If blnColumnsSaved Then
                    For Each col As DataGridViewColumn In Columns
                        If col.DisplayIndex = ColumnsVisible - 1 Then
                            col.Width -= VerticalScrollBar.Width
                        End If
                    Next

                Else
                    Columns(intLastColumnValue).Width -= VerticalScrollBar.Width
                End If
            End If

            'resize rows only when there are note columns
            If NotesColumns IsNot Nothing Then
                If NotesColumns.Count > 0 Then
                    AutoResizeRows(Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells)
                End If
            End If

        Catch

        End Try
    End Sub

#End Region

#Region " Special Column Functions"

    ''' <summary>
    ''' The integer ID is compared as text through the string overload.
    ''' </summary>
    Public Sub SelectItem(ByVal intID As Integer)
        SelectItem(intID.ToString)
    End Sub

    ''' <summary>
    ''' Adds the first row whose ID cell text equals strID to the selection, without clearing other
    ''' selected rows; a null ID cell compares as an empty string. The guard compares the grid ID
    ''' index with the bound table's column count, read late-bound through DataSource.Table. A match
    ''' sets blnItemSelected, which keeps VisibleChanged from clearing the selection.
    ''' </summary>
    Public Sub SelectItem(ByVal strID As String)
        Try
            If Rows.Count = 0 OrElse MyBase.DataSource Is Nothing Then Exit Sub
            If intIDColumn = -9999 Then intIDColumn = ColumnsVisible

            'ID column is bad, or columns aren't set yet
            If intIDColumn > DataSource.Table.Columns.Count - 1 Then Exit Sub

            For Each drvbrow As DataGridViewRow In MyBase.Rows
                If TELLERA.Common.Globals.Functions.Nz(drvbrow.Cells(intIDColumn).Value, String.Empty) = strID Then
                    drvbrow.Selected = True
                    blnItemSelected = True
                    Exit For
                End If
            Next

        Catch EX As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(EX)

        End Try
    End Sub

    ''' <summary>
    ''' Clears columns and source but keeps the column formats and ColumnsVisible.
    ''' </summary>
    Public Overloads Sub Clear()
        Clear(False)
    End Sub

    ''' <summary>
    ''' Saves the current layout first, then drops the special column references so the next
    ''' SetDataGridView builds new ones. Setting DataSource through this class's own property runs
    ''' its setter, saving the layout and resetting flags. With blnClearColumnFormats,
    ''' ColumnsVisible returns to 1 without moving IDColumn. The index lists are emptied in place,
    ''' which also empties any list object a caller assigned to those properties. Failures while
    ''' removing columns or the source are ignored.
    ''' </summary>
    Public Overloads Sub Clear(ByVal blnClearColumnFormats As Boolean)
        Try

            'save user column choices if visible
            SaveGridColumns()

            'reset cols
            Me.colIcon = Nothing
            Me.colColor = Nothing
            Me.colCheckbox = Nothing

            'reset special column choices
            blnActiveColumn = False
            blnExceedsBuildingHoursColumn = False
            blnStateColorColumn = False
            blnCurrencySymbolColumn = False
            blnShowHistoryIconColumn = False
            blnSystemRecordColumn = False

            'clear columns
            If Columns.Count > 0 Then
                Try
                    Columns.Clear()
                Catch ex As Exception
                End Try
            End If

            'clear datasource
            If Not MyBase.DataSource Is Nothing Then
                Try
                    Me.DataSource = Nothing
                Catch ex As Exception
                End Try
            End If

            'reset special column choices
            blnSODPriceColumn = False

            If blnClearColumnFormats Then

                'reset column formats so that a new gridsettings view can be set up consistently
                intColumnsVisible = 1
                gintDateColumns.Clear()
                gintDecimalColumns.Clear()
                gintFrozenColumns.Clear()
                gintSubduedColumns.Clear()
                gintHiddenColumns.Clear()
                gintMoneyColumns.Clear()
                gintPercentColumns.Clear()
                gintTimeColumns.Clear()
                gintWeekDayColumns.Clear()
            End If

        Catch EX As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(EX)
        End Try

    End Sub

    ''' <summary>
    ''' Writes the layout only when saving is enabled and a layout was restored or changed since the
    ''' last binding, using the same key as SetColumnWidths. For service-order lists nothing is
    ''' saved while the node is missing or is a ServiceOrderDetailNode, since the category comes
    ''' from a ServiceOrderNode cast.
    ''' </summary>
    Public Sub SaveGridColumns()
        Try
            'save user column choices if visible
            If Not blnSaveColumns OrElse Not blnSaveGridColumns OrElse Me.DesignMode Then Exit Sub

            If blnNavigator Then
                'base the display code on if it is a Service Ordered List
                'save user column choices if subitem
                Select Case intListType
                    Case Constants.NavigatorListType.ServiceOrderList
                        'the Service Order list is dependent on the category type
                        If Not treNavigatorNode Is Nothing AndAlso Not TypeOf treNavigatorNode Is ServiceOrderDetailNode Then
                            Variables.TELLERAGridSettings.Save(Me.FindForm, Me, intListType, CType(treNavigatorNode, ServiceOrderNode).CategoryType)
                            blnColumnsSaved = True
                        End If
                    Case Else
                        Variables.TELLERAGridSettings.Save(Me.FindForm, Me, intListType, CType(0, Constants.CategoryType))
                        blnColumnsSaved = True
                End Select

            ElseIf blnGroupBrowse Then
                Variables.TELLERAGridSettings.Save(Me.FindForm, Me, intGroupBrowseListType, CType(0, Constants.CategoryType))
                blnColumnsSaved = True

            ElseIf blnNotifications Then
                Variables.TELLERAGridSettings.Save(Me.FindForm, Me, intNotificationType, CType(0, Constants.CategoryType))
                blnColumnsSaved = True

            Else              'rest of the Browse grids
                Variables.TELLERAGridSettings.Save(Me.FindForm, Me, intBrowseType, CType(0, Constants.CategoryType))
                blnColumnsSaved = True
            End If

        Catch EX As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(EX)
        End Try

    End Sub

    ''' <summary>
    ''' With exactly one selected row, the current cell moves to that row's first cell when it is
    ''' visible. The current cell and scroll position therefore follow a selection made in code by
    ''' SelectItem or by type-ahead.
    ''' </summary>
    Protected Overrides Sub OnSelectionChanged(ByVal e As System.EventArgs)
        MyBase.OnSelectionChanged(e)

        If Not RowSelected Is Nothing AndAlso SelectedRows.Count = 1 Then
            ' Moving to the cell that is already current is skipped: Mono reselects the row on
            ' every CurrentCell assignment, which would raise SelectionChanged again without end.
            If RowSelected.Cells(0).Visible AndAlso Me.CurrentCell IsNot RowSelected.Cells(0) Then Me.CurrentCell = RowSelected.Cells(0)
        End If
    End Sub

    ''' <summary>
    ''' Makes one cell read-only and colors it, selection colors included, in system control shades;
    ''' EnableCell sets the normal window and highlight colors back. These are cell-level styles, so
    ''' they override column and row defaults until changed.
    ''' </summary>
    Public Sub DisableCell(ByVal cell As DataGridViewCell)
        Try
            cell.ReadOnly = True
            cell.Style.BackColor = SystemColors.Control
            cell.Style.ForeColor = SystemColors.ControlDark
            cell.Style.SelectionBackColor = SystemColors.ControlDark
            cell.Style.SelectionForeColor = SystemColors.ControlLight
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Public Sub EnableCell(ByVal cell As DataGridViewCell)
        cell.ReadOnly = False
        cell.Style.BackColor = SystemColors.Window
        cell.Style.ForeColor = SystemColors.ControlText
        cell.Style.SelectionBackColor = SystemColors.Highlight
        cell.Style.SelectionForeColor = SystemColors.HighlightText
    End Sub

    ''' <summary>
    ''' Styles are checked in a fixed order, and each assignment replaces the row's
    ''' DefaultCellStyle, so a later match wins: inactive, then exceeds building hours, then system
    ''' record, then state color. Each style is a clone of the grid's current DefaultCellStyle, and
    ''' rows that do not match are left as they are. Example: a row with Active 0 and SystemRecord 1
    ''' shows the system record color without the inactive font.
    ''' </summary>
    Private Sub SetSpecialColumns()
        If Not blnIgnoreSpecialColumns Then
            'now reset Special Columns
            If blnActiveColumn Then
                Dim drStyle As DataGridViewCellStyle

                drStyle = DefaultCellStyle.Clone
                drStyle.ForeColor = TELLERA.Common.Globals.Variables.InactiveColor
                drStyle.Font = TELLERA.Common.Globals.Variables.InactiveFont

                For Each row As DataGridViewRow In Rows
                    If Not TELLERA.Common.Globals.Functions.IsNull(row.Cells("Active").Value) AndAlso _
                        row.Cells("Active").Value = 0 Then
                        row.DefaultCellStyle = drStyle
                    End If
                Next
            End If

            ' The exceeds-hours and system-record styles apply only while layout saving is
            ' enabled; this pass also sets the flag behind the ExceedsBuildingHours property.
            If blnExceedsBuildingHoursColumn AndAlso blnSaveColumns Then
                Dim drsExceedsBuildingHours As DataGridViewCellStyle

                drsExceedsBuildingHours = DefaultCellStyle.Clone
                drsExceedsBuildingHours.ForeColor = TELLERA.Common.Globals.Variables.ExceedsBuildingHoursColor
                drsExceedsBuildingHours.Font = TELLERA.Common.Globals.Variables.ExceedsBuildingHoursFont

                For Each row As DataGridViewRow In Rows
                    If row.Cells("ExceedsBuildingHours").Value <> 0 Then
                        row.DefaultCellStyle = drsExceedsBuildingHours
                        blnExceedsBuildingHours = True
                    End If
                Next
            End If

            If blnSystemRecordColumn AndAlso blnSaveColumns Then
                Dim drsSystemrecord As DataGridViewCellStyle

                drsSystemrecord = DefaultCellStyle.Clone
                drsSystemrecord.ForeColor = TELLERA.Common.Globals.Variables.SystemRecordColor

                For Each row As DataGridViewRow In Rows
                    If row.Cells("SystemRecord").Value <> 0 Then
                        row.DefaultCellStyle = drsSystemrecord
                    End If
                Next
            End If

            If blnStateColorColumn Then
                Dim drsStyle, drsStyle2 As DataGridViewCellStyle
                drsStyle = DefaultCellStyle.Clone
                drsStyle.ForeColor = TELLERA.Common.Globals.Variables.InactiveColor
                drsStyle.Font = TELLERA.Common.Globals.Variables.InactiveFont

                For Each drvbRow As DataGridViewRow In Rows
                    ' StateColor holds a packed ARGB integer. A null or zero value keeps the row's
                    ' current style; any other value gets a clone whose back color is that color.
                    If TELLERA.Common.Globals.Functions.Nz(drvbRow.Cells("StateColor").Value, 0) <> 0 Then
                        drsStyle2 = DefaultCellStyle.Clone
                        drsStyle2.BackColor = Color.FromArgb(CInt(drvbRow.Cells("StateColor").Value))
                        drvbRow.DefaultCellStyle = drsStyle2
                    End If
                Next
            End If
        End If
    End Sub

#End Region

#Region " Class Functions"
    ''' <summary>
    ''' Runs once per timer start, after SetDataGridView. It fills the last column, then selects the
    ''' first row or the SelectFirstRowValue ID when requested and the grid is visible; the flag is
    ''' cleared, so this happens once until SelectFirstRow is set again. It then prepares checkbox
    ''' mode and ends by turning off user row resizing and header height resizing.
    ''' </summary>
    Private Sub SetEvents()
        Try
            tmrSetEvents.Enabled = False

            If DesignMode OrElse MyBase.Columns.Count = 0 Then Exit Sub

            SetLastColumnWidth()

            'select 1st row if desired only if visible else the scroll function does not work right if
            'multiple grinds exist
            If blnSelectFirstRow AndAlso Me.Visible AndAlso Not Me.Rows.Count = 0 Then
                'only try once
                blnSelectFirstRow = False

                If intFirstRowValue <> -9999 Then
                    SelectItem(intFirstRowValue)
                Else
                    Rows(0).Selected = True
                End If

            End If

            'setup the checkbox column
            If blnCheckBoxes Then
                ' Checkbox mode makes the grid editable but every non-checkbox column read-only,
                ' and sets the selection colors equal to the normal colors so selection is not
                ' highlighted. Sorting is turned off, which keeps an "(all)" row at row 0, where
                ' FilterChecked expects it.
                Me.ReadOnly = False
                DefaultCellStyle.SelectionBackColor = DefaultCellStyle.BackColor
                DefaultCellStyle.SelectionForeColor = DefaultCellStyle.ForeColor

                For Each col As DataGridViewColumn In Me.Columns
                    If Not TypeOf col Is System.Windows.Forms.DataGridViewCheckBoxColumn Then
                        col.ReadOnly = True
                    End If
                    col.SortMode = DataGridViewColumnSortMode.NotSortable
                Next
            End If

            'set finals
            MyBase.AllowUserToResizeRows = False
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Walks up the parent chain and returns True at the first TabPage ancestor; reaching the top
    ''' returns the default False.
    ''' </summary>
    Private Function IsParentTabPage() As Boolean
        Dim ctl As Control = Me

        While Not ctl Is Nothing
            ctl = GetParent(ctl)
            If TypeOf ctl Is TabPage Then Return True : Exit Function
        End While
    End Function

    Private Function GetParent(ByVal ctl As Control) As Control
        Return ctl.Parent
    End Function

#End Region

#Region " Datagrid Filters"

    ''' <summary>
    ''' Applies the row-0 rule from FilterChecked: if the "(all)" row is unchecked, every row is
    ''' unchecked, and SetFilters then checks every row if "(all)" is checked. Either way, the other
    ''' rows follow the "(all)" row's state.
    ''' </summary>
    Public Sub CheckAll()
        FilterChecked(Me, 0)
    End Sub

    ''' <summary>
    ''' Keeps the rows consistent with an optional "(all)" row at row 0, recognised by the text in
    ''' cell 1 because the checkbox sits at 0. Unchecking "(all)" unchecks everything, and toggling
    ''' any other row while "(all)" is checked unchecks "(all)". Example: with "(all)", A and B all
    ''' checked, unchecking A clears "(all)", leaving only B checked.
    ''' </summary>
    Private Sub FilterChecked(ByVal dgv As DataGridView, ByVal intRowIndex As Integer)
        Try
            'if all has been turned off turn off the labels column
            If intRowIndex = 0 Then
                If CBool(dgv.Rows(0).Cells(1).Value.ToString = "(all)" AndAlso _
                         CBool(Not TELLERA.Common.Globals.Functions.Nz(dgv.Rows(0).Cells("Checked").Value, False))) Then
                    For Each drvbRow As DataGridViewRow In dgv.Rows
                        drvbRow.Cells("Checked").Value = False
                    Next
                End If
            Else
                'if all labels has been selected check all the other labels
                If CBool(dgv.Rows(0).Cells(1).Value.ToString = "(all)" AndAlso _
                     CBool(TELLERA.Common.Globals.Functions.Nz(dgv.Rows(0).Cells("Checked").Value, False))) Then
                    dgv.Rows(0).Cells("Checked").Value = False
                End If
            End If

            SetFilters(dgv)

        Catch EX As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(EX)
        End Try
    End Sub

    ''' <summary>
    ''' When row 0 is "(all)" and checked, every row is checked; focus then moves to the parent
    ''' control.
    ''' </summary>
    Private Sub SetFilters(ByVal dgv As DataGridView)
        Try

            Dim blnSelectAll As Boolean

            'if there is an all you have to deal with when everything has been checked off
            If dgv.Rows.Count > 0 AndAlso _
                dgv.Rows(0).Cells(1).Value.ToString = "(all)" AndAlso _
                CBool(TELLERA.Common.Globals.Functions.Nz(dgv.Rows(0).Cells("Checked").Value, False)) Then
                blnSelectAll = True
            End If

            'if select all then check everyone else
            If blnSelectAll Then
                For Each drvbRow As DataGridViewRow In dgv.Rows
                    drvbRow.Cells("Checked").Value = True
                Next
            End If

            Me.Parent.Focus()
        Catch EX As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(EX)
        End Try
    End Sub
#End Region

#End Region

End Class
