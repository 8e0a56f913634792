' Stands in for DevExpress (DevExpress.XtraGrid.Views): the views of a GridControl. A view reads
' the rows of the grid's DataSource, sorts them by its grouped and sorted columns, shows them in
' the grid's DataGridView and answers row handles (row positions), cell values, focus and
' selection from them, raising the events the project's forms handle.

Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns

Namespace DevExpress.XtraGrid.Views.Base

    Public Enum ShowButtonModeEnum
        ShowOnlyInEditor = 4
    End Enum

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal focusedRowHandle As Integer)
            Me.FocusedRowHandle = focusedRowHandle
        End Sub

        Public ReadOnly Property FocusedRowHandle As Integer
    End Class

    Public Delegate Sub FocusedRowChangedEventHandler(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs)

    Public Class CustomColumnDisplayTextEventArgs
        Inherits EventArgs

        Public Sub New(ByVal column As GridColumn, ByVal value As Object, ByVal displayText As String, ByVal listSourceRowIndex As Integer)
            Me.Column = column
            Me.Value = value
            Me.DisplayText = displayText
            Me.ListSourceRowIndex = listSourceRowIndex
        End Sub

        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
        Public ReadOnly Property ListSourceRowIndex As Integer
    End Class

    Public Delegate Sub CustomColumnDisplayTextEventHandler(ByVal sender As Object, ByVal e As CustomColumnDisplayTextEventArgs)

    ''' <summary>A view of a grid control.</summary>
    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Private _gridControl As GridControl
        Protected UpdateLevel As Integer

        Public Property Name As String = String.Empty

        Public Event DoubleClick As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyUp As KeyEventHandler
        Public Event MouseMove As MouseEventHandler

        Public Property GridControl As GridControl
            Get
                Return _gridControl
            End Get
            Set(ByVal value As GridControl)
                If _gridControl Is value Then Return
                If _gridControl IsNot Nothing Then Detach(_gridControl)
                _gridControl = value
                If value IsNot Nothing Then
                    Attach(value)
                    If value.MainView Is Nothing Then value.MainView = Me
                End If
            End Set
        End Property

        Public ReadOnly Property DataSource As Object
            Get
                If _gridControl Is Nothing Then Return Nothing
                Return _gridControl.DataSource
            End Get
        End Property

        Protected Overridable Sub Attach(ByVal grid As GridControl)
            AddHandler grid.InnerGrid.DoubleClick, AddressOf Grid_DoubleClick
            AddHandler grid.InnerGrid.KeyDown, AddressOf Grid_KeyDown
            AddHandler grid.InnerGrid.KeyUp, AddressOf Grid_KeyUp
            AddHandler grid.InnerGrid.MouseMove, AddressOf Grid_MouseMove
        End Sub

        Protected Overridable Sub Detach(ByVal grid As GridControl)
            RemoveHandler grid.InnerGrid.DoubleClick, AddressOf Grid_DoubleClick
            RemoveHandler grid.InnerGrid.KeyDown, AddressOf Grid_KeyDown
            RemoveHandler grid.InnerGrid.KeyUp, AddressOf Grid_KeyUp
            RemoveHandler grid.InnerGrid.MouseMove, AddressOf Grid_MouseMove
        End Sub

        Private Sub Grid_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub

        Private Sub Grid_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub

        Private Sub Grid_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
            RaiseEvent KeyUp(Me, e)
        End Sub

        Private Sub Grid_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
            RaiseEvent MouseMove(Me, e)
        End Sub

        ''' <summary>Called by the grid control when its DataSource is set.</summary>
        Protected Friend MustOverride Sub OnDataSourceChanged()

        Public MustOverride ReadOnly Property RowCount As Integer

        Public Overridable Function IsValidRowHandle(ByVal rowHandle As Integer) As Boolean
            ' Only the data row positions 0 to RowCount - 1 are valid in this stub. DevExpress
            ' also accepts the negative handles of group rows, which this view never builds.
            Return rowHandle >= 0 AndAlso rowHandle < RowCount
        End Function

        Public Overridable Sub Invalidate()
            If _gridControl IsNot Nothing Then
                _gridControl.InnerGrid.Invalidate()
                _gridControl.FooterPanel.Invalidate()
            End If
        End Sub

        Public Overridable Sub BeginUpdate()
            UpdateLevel += 1
        End Sub

        Public Overridable Sub EndUpdate()
            If UpdateLevel > 0 Then UpdateLevel -= 1
            If UpdateLevel = 0 Then RefreshData()
        End Sub

        Public MustOverride Sub RefreshData()

        Public Function Focus() As Boolean
            If _gridControl Is Nothing Then Return False
            Return _gridControl.InnerGrid.Focus()
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            UpdateLevel += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If UpdateLevel > 0 Then UpdateLevel -= 1
            If UpdateLevel = 0 Then RefreshData()
        End Sub
    End Class

    ''' <summary>A view that shows rows in columns.</summary>
    Public MustInherit Class ColumnView
        Inherits BaseView

        Private ReadOnly _columns As GridColumnCollection
        Private ReadOnly _formatConditions As New StyleFormatConditionCollection
        Private ReadOnly _rows As New List(Of Object)
        Private _list As IList
        Private _boundList As IBindingList
        Private _focusedRowHandle As Integer = GridControl.InvalidRowHandle
        Protected Syncing As Boolean
        Private _pushing As Boolean

        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event SelectionChanged As SelectionChangedEventHandler
        Public Event CustomColumnDisplayText As CustomColumnDisplayTextEventHandler
        Public Event ColumnPositionChanged As EventHandler
        Public Event ColumnWidthChanged As EventHandler

        Protected Sub New()
            _columns = New GridColumnCollection(Me)
            _formatConditions.Owner = Me
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection
            Get
                Return _columns
            End Get
        End Property

        Public ReadOnly Property FormatConditions As StyleFormatConditionCollection
            Get
                Return _formatConditions
            End Get
        End Property

        ''' <summary>Visible columns in display order.</summary>
        Public ReadOnly Property VisibleColumns As GridColumnReadOnlyCollection
            Get
                Dim l As List(Of GridColumn) = (From c As GridColumn In _columns Where c.Visible Order By c.VisibleIndex).ToList()
                Return New GridColumnReadOnlyCollection(l)
            End Get
        End Property

        Public ReadOnly Property SortedColumns As GridColumnSortInfoCollection
            Get
                Dim l As List(Of GridColumn) = (From c As GridColumn In _columns Where c.GroupIndex >= 0 Order By c.GroupIndex).ToList()
                l.AddRange(From c As GridColumn In _columns Where c.GroupIndex < 0 AndAlso c.SortOrder <> ColumnSortOrder.None)
                Return New GridColumnSortInfoCollection(l)
            End Get
        End Property

        Public ReadOnly Property GroupedColumns As GridColumnReadOnlyCollection
            Get
                Dim l As List(Of GridColumn) = (From c As GridColumn In _columns Where c.GroupIndex >= 0 Order By c.GroupIndex).ToList()
                Return New GridColumnReadOnlyCollection(l)
            End Get
        End Property

        Public ReadOnly Property GroupCount As Integer
            Get
                Return GroupedColumns.Count
            End Get
        End Property

        Friend Sub SetGroupIndex(ByVal column As GridColumn, ByVal index As Integer)
            Dim grouped As List(Of GridColumn) = GroupedColumns.Where(Function(c) c IsNot column).ToList()
            If index >= 0 Then grouped.Insert(Math.Min(index, grouped.Count), column) Else column.SetGroupIndexValue(-1)
            For i As Integer = 0 To grouped.Count - 1
                grouped(i).SetGroupIndexValue(i)
            Next
            If index >= 0 AndAlso column.SortOrder = ColumnSortOrder.None Then column.SortOrder = ColumnSortOrder.Ascending
            OnGroupingChanging()
            RefreshData()
        End Sub

        Public Sub ClearGrouping()
            OnGroupingChanging()
            For Each c As GridColumn In _columns
                c.SetGroupIndexValue(-1)
            Next
            RefreshData()
        End Sub

        Protected Overridable Sub OnGroupingChanging()
        End Sub


        Public Overrides ReadOnly Property RowCount As Integer
            Get
                Return _rows.Count
            End Get
        End Property

        ''' <summary>Makes one column for each field of the data source.</summary>
        Public Sub PopulateColumns()
            Dim props As PropertyDescriptorCollection = ItemProperties()
            If props Is Nothing Then Return
            BeginUpdate()
            Try
                _columns.Clear()
                Dim i As Integer = 0
                For Each pd As PropertyDescriptor In props
                    If GetType(IList).IsAssignableFrom(pd.PropertyType) Then Continue For
                    Dim c As New GridColumn With {.FieldName = pd.Name}
                    c.Caption = pd.DisplayName
                    _columns.Add(c)
                    c.VisibleIndex = i
                    i += 1
                Next
            Finally
                UpdateLevel -= 1
            End Try
        End Sub

        Private Function ItemProperties() As PropertyDescriptorCollection
            If DataSource Is Nothing Then Return Nothing
            Return DataSourceReader.GetItemProperties(DataSourceReader.GetList(DataSource, Nothing))
        End Function

        Protected Friend Overrides Sub OnDataSourceChanged()
            If _boundList IsNot Nothing Then RemoveHandler _boundList.ListChanged, AddressOf List_ListChanged
            _boundList = Nothing
            _list = Nothing
            If DataSource IsNot Nothing Then
                Dim l As Object = DataSourceReader.GetList(DataSource, Nothing)
                _list = TryCast(l, IList)
                _boundList = TryCast(l, IBindingList)
                If _boundList IsNot Nothing Then AddHandler _boundList.ListChanged, AddressOf List_ListChanged
                If _columns.Count = 0 AndAlso AutoPopulateColumns Then PopulateColumns()
            End If
            RefreshData()
        End Sub

        Private Sub List_ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            If _pushing OrElse UpdateLevel > 0 Then Return
            If e.ListChangedType = ListChangedType.ItemChanged Then
                If GridControl IsNot Nothing Then GridControl.InnerGrid.Invalidate()
                Return
            End If
            RefreshData()
        End Sub

        ''' <summary>Reads the rows again, sorts them and shows them.</summary>
        Public Overrides Sub RefreshData()
            If UpdateLevel > 0 Then Return
            Dim prevFocus As Integer = _focusedRowHandle
            Dim prevItem As Object = GetRow(prevFocus)
            _rows.Clear()
            If _list IsNot Nothing Then
                For Each item As Object In _list
                    _rows.Add(item)
                Next
            End If
            ' Grouped columns act here only as the leading sort keys, ahead of the other sorted
            ' columns. No group rows are inserted, so a handle stays a plain position in _rows.
            ' DevExpress builds group rows with negative handles between the data rows.
            Dim sorted As GridColumnSortInfoCollection = SortedColumns
            If sorted.Count > 0 Then
                Dim keyed As List(Of Object) = _rows.ToList()
                Dim cmp As New RowComparer(Me, sorted)
                _rows.Clear()
                _rows.AddRange(keyed.OrderBy(Function(x) x, cmp))
            End If
            ShowRows()
            Dim newFocus As Integer = If(prevItem IsNot Nothing, _rows.IndexOf(prevItem), -1)
            If newFocus < 0 Then newFocus = If(_rows.Count > 0, 0, GridControl.InvalidRowHandle)
            Dim rowChanged As Boolean = GetRow(newFocus) IsNot prevItem
            SetFocusedRow(newFocus, True, rowChanged)
            If rowChanged Then RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs)
        End Sub

        Private Class RowComparer
            Implements IComparer(Of Object)
            Private ReadOnly _view As ColumnView
            Private ReadOnly _cols As GridColumnSortInfoCollection

            Public Sub New(ByVal view As ColumnView, ByVal cols As GridColumnSortInfoCollection)
                _view = view
                _cols = cols
            End Sub

            Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer(Of Object).Compare
                For Each c As GridColumn In _cols
                    Dim a As Object = _view.ValueOf(x, c.FieldName)
                    Dim b As Object = _view.ValueOf(y, c.FieldName)
                    Dim r As Integer
                    If a Is Nothing OrElse IsDBNull(a) Then
                        r = If(b Is Nothing OrElse IsDBNull(b), 0, -1)
                    ElseIf b Is Nothing OrElse IsDBNull(b) Then
                        r = 1
                    Else
                        Try
                            r = System.Collections.Comparer.Default.Compare(a, b)
                        Catch
                            r = String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCulture)
                        End Try
                    End If
                    If c.SortOrder = ColumnSortOrder.Descending Then r = -r
                    If r <> 0 Then Return r
                Next
                Return 0
            End Function
        End Class

        ''' <summary>The value of a field of one data item.</summary>
        Friend Function ValueOf(ByVal item As Object, ByVal fieldName As String) As Object
            If item Is Nothing OrElse String.IsNullOrEmpty(fieldName) Then Return Nothing
            Dim drv As DataRowView = TryCast(item, DataRowView)
            If drv IsNot Nothing Then
                If drv.Row.Table.Columns.Contains(fieldName) AndAlso drv.Row.RowState <> DataRowState.Detached Then Return drv(fieldName)
                Return Nothing
            End If
            Dim dr As DataRow = TryCast(item, DataRow)
            If dr IsNot Nothing Then
                If dr.Table.Columns.Contains(fieldName) Then Return dr(fieldName)
                Return Nothing
            End If
            Dim pd As PropertyDescriptor = TypeDescriptor.GetProperties(item).Find(fieldName, True)
            If pd Is Nothing Then Return Nothing
            Return pd.GetValue(item)
        End Function

        Private Sub SetValueOf(ByVal item As Object, ByVal fieldName As String, ByVal value As Object)
            If item Is Nothing Then Return
            Dim drv As DataRowView = TryCast(item, DataRowView)
            If drv IsNot Nothing Then
                drv.Row(fieldName) = If(value, DBNull.Value)
                Return
            End If
            Dim dr As DataRow = TryCast(item, DataRow)
            If dr IsNot Nothing Then
                dr(fieldName) = If(value, DBNull.Value)
                Return
            End If
            Dim pd As PropertyDescriptor = TypeDescriptor.GetProperties(item).Find(fieldName, True)
            If pd IsNot Nothing AndAlso Not pd.IsReadOnly Then pd.SetValue(item, value)
        End Sub

        ''' <summary>Builds the DataGridView's columns from the visible columns of this view.</summary>
        Friend Sub OnColumnsChanged()
            If UpdateLevel > 0 OrElse GridControl Is Nothing Then Return
            ShowRows()
        End Sub

        Friend Sub OnColumnWidthSet(ByVal column As GridColumn)
            If Syncing OrElse GridControl Is Nothing Then Return
            For Each dc As DataGridViewColumn In GridControl.InnerGrid.Columns
                If dc.Tag Is column Then
                    Syncing = True
                    Try
                        dc.Width = Math.Max(column.Width, 2)
                    Finally
                        Syncing = False
                    End Try
                End If
            Next
        End Sub

        Protected Overridable Sub ApplyOptions(ByVal dgv As DataGridView)
        End Sub

        Protected Overridable ReadOnly Property AutoPopulateColumns As Boolean
            Get
                Return True
            End Get
        End Property

        ''' <summary>Shows the rows in the DataGridView (rows in handle order, visible columns in order).</summary>
        Protected Sub ShowRows()
            If GridControl Is Nothing OrElse UpdateLevel > 0 Then Return
            Dim dgv As DataGridView = GridControl.InnerGrid
            Syncing = True
            Try
                dgv.SuspendLayout()
                dgv.Rows.Clear()
                dgv.Columns.Clear()
                ApplyOptions(dgv)
                Dim visible As GridColumnReadOnlyCollection = VisibleColumns
                For Each c As GridColumn In visible
                    Dim dc As New DataGridViewTextBoxColumn With {
                        .Name = c.FieldName,
                        .HeaderText = c.Caption,
                        .Tag = c,
                        .SortMode = DataGridViewColumnSortMode.Programmatic}
                    dc.MinimumWidth = Math.Max(2, Math.Min(c.MinWidth, c.Width))
                    dc.Width = Math.Max(c.Width, 2)
                    dgv.Columns.Add(dc)
                    If c.SortOrder = ColumnSortOrder.Ascending Then dc.HeaderCell.SortGlyphDirection = SortOrder.Ascending
                    If c.SortOrder = ColumnSortOrder.Descending Then dc.HeaderCell.SortGlyphDirection = SortOrder.Descending
                Next
                ' The grid asks for cell values as it paints them (CellValueNeeded).
                dgv.VirtualMode = True
                If visible.Count > 0 Then dgv.RowCount = _rows.Count
                dgv.ClearSelection()
                If _focusedRowHandle >= 0 AndAlso _focusedRowHandle < dgv.Rows.Count Then
                    Try
                        dgv.CurrentCell = dgv.Rows(_focusedRowHandle).Cells(0)
                        dgv.Rows(_focusedRowHandle).Selected = True
                    Catch ex As InvalidOperationException
                    End Try
                End If
                dgv.ResumeLayout()
                GridControl.FooterPanel.Invalidate()
            Finally
                Syncing = False
            End Try
        End Sub

        Protected Overrides Sub Attach(ByVal grid As GridControl)
            MyBase.Attach(grid)
            AddHandler grid.InnerGrid.CurrentCellChanged, AddressOf Grid_CurrentCellChanged
            AddHandler grid.InnerGrid.SelectionChanged, AddressOf Grid_SelectionChanged
            AddHandler grid.InnerGrid.CellFormatting, AddressOf Grid_CellFormatting
            AddHandler grid.InnerGrid.ColumnWidthChanged, AddressOf Grid_ColumnWidthChanged
            AddHandler grid.InnerGrid.ColumnDisplayIndexChanged, AddressOf Grid_ColumnDisplayIndexChanged
            AddHandler grid.InnerGrid.ColumnHeaderMouseClick, AddressOf Grid_ColumnHeaderMouseClick
            AddHandler grid.InnerGrid.CellPainting, AddressOf Grid_CellPainting
            AddHandler grid.InnerGrid.CellValueNeeded, AddressOf Grid_CellValueNeeded
            AddHandler grid.InnerGrid.CellValuePushed, AddressOf Grid_CellValuePushed
        End Sub

        Protected Overrides Sub Detach(ByVal grid As GridControl)
            MyBase.Detach(grid)
            RemoveHandler grid.InnerGrid.CurrentCellChanged, AddressOf Grid_CurrentCellChanged
            RemoveHandler grid.InnerGrid.SelectionChanged, AddressOf Grid_SelectionChanged
            RemoveHandler grid.InnerGrid.CellFormatting, AddressOf Grid_CellFormatting
            RemoveHandler grid.InnerGrid.ColumnWidthChanged, AddressOf Grid_ColumnWidthChanged
            RemoveHandler grid.InnerGrid.ColumnDisplayIndexChanged, AddressOf Grid_ColumnDisplayIndexChanged
            RemoveHandler grid.InnerGrid.ColumnHeaderMouseClick, AddressOf Grid_ColumnHeaderMouseClick
            RemoveHandler grid.InnerGrid.CellPainting, AddressOf Grid_CellPainting
            RemoveHandler grid.InnerGrid.CellValueNeeded, AddressOf Grid_CellValueNeeded
            RemoveHandler grid.InnerGrid.CellValuePushed, AddressOf Grid_CellValuePushed
        End Sub

        Private Sub Grid_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs)
            If Syncing Then Return
            Dim dgv As DataGridView = GridControl.InnerGrid
            If dgv.CurrentCell IsNot Nothing Then
                SetFocusedRow(dgv.CurrentCell.RowIndex, False, False)
            End If
        End Sub

        Private Sub Grid_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
            If Syncing Then Return
            RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs)
        End Sub

        Private Sub Grid_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim c As GridColumn = TryCast(GridControl.InnerGrid.Columns(e.ColumnIndex).Tag, GridColumn)
            If c Is Nothing Then Return
            e.Value = GetRowCellDisplayText(e.RowIndex, c)
            e.FormattingApplied = True
            Dim appearance As New AppearanceObject
            For Each fc As StyleFormatCondition In _formatConditions
                If fc.Matches(Me, e.RowIndex) Then
                    If fc.Appearance.Options.UseFont Then appearance.Font = fc.Appearance.Font
                    If fc.Appearance.Options.UseForeColor Then appearance.ForeColor = fc.Appearance.ForeColor
                    If fc.Appearance.Options.UseBackColor Then appearance.BackColor = fc.Appearance.BackColor
                End If
            Next
            OnRowCellStyle(e.RowIndex, c, appearance)
            appearance.ApplyTo(e.CellStyle)
        End Sub

        Protected Overridable Sub OnRowCellStyle(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal appearance As AppearanceObject)
        End Sub

        Private Sub Grid_ColumnWidthChanged(ByVal sender As Object, ByVal e As DataGridViewColumnEventArgs)
            If Syncing Then Return
            Dim c As GridColumn = TryCast(e.Column.Tag, GridColumn)
            If c Is Nothing Then Return
            Syncing = True
            Try
                c.Width = e.Column.Width
            Finally
                Syncing = False
            End Try
            RaiseEvent ColumnWidthChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub Grid_ColumnDisplayIndexChanged(ByVal sender As Object, ByVal e As DataGridViewColumnEventArgs)
            If Syncing Then Return
            For Each dc As DataGridViewColumn In GridControl.InnerGrid.Columns
                Dim c As GridColumn = TryCast(dc.Tag, GridColumn)
                If c IsNot Nothing Then c.SetVisibleIndexValue(dc.DisplayIndex)
            Next
            RaiseEvent ColumnPositionChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub Grid_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
            If e.Button <> MouseButtons.Left Then Return
            Dim c As GridColumn = TryCast(GridControl.InnerGrid.Columns(e.ColumnIndex).Tag, GridColumn)
            If c Is Nothing OrElse c.OptionsColumn.AllowSort = DefaultBoolean.False Then Return
            Dim order As ColumnSortOrder = If(c.SortOrder = ColumnSortOrder.Ascending, ColumnSortOrder.Descending, ColumnSortOrder.Ascending)
            For Each other As GridColumn In _columns
                If other.GroupIndex < 0 Then other.SortOrder = ColumnSortOrder.None
            Next
            c.SortOrder = order
            RefreshData()
        End Sub

        ''' <summary>Cells of image combo box columns show the image of their item (and its text unless centred).</summary>
        Private Sub Grid_CellPainting(ByVal sender As Object, ByVal e As DataGridViewCellPaintingEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim c As GridColumn = TryCast(GridControl.InnerGrid.Columns(e.ColumnIndex).Tag, GridColumn)
            If c Is Nothing Then Return
            Dim combo As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox = TryCast(c.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox)
            If combo Is Nothing Then Return
            Dim item As DevExpress.XtraEditors.Controls.ImageComboBoxItem = combo.Items.GetItem(GetRowCellValue(e.RowIndex, c))
            Dim img As Image = If(item Is Nothing, Nothing, combo.GetImage(item.ImageIndex))
            If img Is Nothing Then Return
            e.PaintBackground(e.CellBounds, True)
            Dim x As Integer = e.CellBounds.Left + 2
            If combo.GlyphAlignment = HorzAlignment.Center Then x = e.CellBounds.Left + (e.CellBounds.Width - img.Width) \ 2
            e.Graphics.DrawImage(img, x, e.CellBounds.Top + (e.CellBounds.Height - img.Height) \ 2, img.Width, img.Height)
            If combo.GlyphAlignment <> HorzAlignment.Center Then
                Dim r As New Rectangle(x + img.Width + 2, e.CellBounds.Top, Math.Max(0, e.CellBounds.Right - x - img.Width - 2), e.CellBounds.Height)
                TextRenderer.DrawText(e.Graphics, item.Description, e.CellStyle.Font, r, e.CellStyle.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            End If
            e.Handled = True
        End Sub

        Private Sub Grid_CellValueNeeded(ByVal sender As Object, ByVal e As DataGridViewCellValueEventArgs)
            If e.RowIndex < 0 OrElse e.RowIndex >= _rows.Count OrElse e.ColumnIndex < 0 Then Return
            Dim c As GridColumn = TryCast(GridControl.InnerGrid.Columns(e.ColumnIndex).Tag, GridColumn)
            If c IsNot Nothing Then e.Value = ValueOf(_rows(e.RowIndex), c.FieldName)
        End Sub

        Private Sub Grid_CellValuePushed(ByVal sender As Object, ByVal e As DataGridViewCellValueEventArgs)
            If Syncing OrElse e.RowIndex < 0 OrElse e.RowIndex >= _rows.Count Then Return
            Dim c As GridColumn = TryCast(GridControl.InnerGrid.Columns(e.ColumnIndex).Tag, GridColumn)
            If c Is Nothing Then Return
            Try
                SetRowCellValue(e.RowIndex, c, e.Value)
            Catch ex As Exception
                GridControl.InnerGrid.InvalidateCell(e.ColumnIndex, e.RowIndex)
            End Try
        End Sub

        Private Sub SetFocusedRow(ByVal rowHandle As Integer, ByVal moveGrid As Boolean, ByVal rowChanged As Boolean)
            Dim prev As Integer = _focusedRowHandle
            _focusedRowHandle = rowHandle
            If moveGrid AndAlso GridControl IsNot Nothing Then
                Dim dgv As DataGridView = GridControl.InnerGrid
                If rowHandle >= 0 AndAlso rowHandle < dgv.Rows.Count AndAlso dgv.Columns.Count > 0 Then
                    Syncing = True
                    Try
                        dgv.CurrentCell = dgv.Rows(rowHandle).Cells(0)
                        If Not dgv.MultiSelect Then dgv.ClearSelection()
                        dgv.Rows(rowHandle).Selected = True
                    Catch ex As InvalidOperationException
                    Finally
                        Syncing = False
                    End Try
                End If
            End If
            If prev <> rowHandle OrElse rowChanged Then RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(rowHandle))
        End Sub

        Public Property FocusedRowHandle As Integer
            Get
                Return _focusedRowHandle
            End Get
            Set(ByVal value As Integer)
                If value <> GridControl.InvalidRowHandle AndAlso Not IsValidRowHandle(value) Then Return
                SetFocusedRow(value, True, False)
            End Set
        End Property

        Public Function GetRow(ByVal rowHandle As Integer) As Object
            If rowHandle < 0 OrElse rowHandle >= _rows.Count Then Return Nothing
            Return _rows(rowHandle)
        End Function

        Public Function GetDataRow(ByVal rowHandle As Integer) As DataRow
            Dim item As Object = GetRow(rowHandle)
            If TypeOf item Is DataRowView Then Return CType(item, DataRowView).Row
            Return TryCast(item, DataRow)
        End Function

        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(_focusedRowHandle)
        End Function

        Public Function GetDataSourceRowIndex(ByVal rowHandle As Integer) As Integer
            Dim item As Object = GetRow(rowHandle)
            If item Is Nothing OrElse _list Is Nothing Then Return -1
            Return _list.IndexOf(item)
        End Function

        Public Function GetListSourceRowCellValue(ByVal listSourceRowIndex As Integer, ByVal fieldName As String) As Object
            If _list Is Nothing OrElse listSourceRowIndex < 0 OrElse listSourceRowIndex >= _list.Count Then Return Nothing
            Return ValueOf(_list(listSourceRowIndex), fieldName)
        End Function

        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal column As GridColumn) As Object
            If column Is Nothing Then Return Nothing
            Return ValueOf(GetRow(rowHandle), column.FieldName)
        End Function

        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal fieldName As String) As Object
            Return ValueOf(GetRow(rowHandle), fieldName)
        End Function

        ''' <summary>The text the grid shows for a cell: display format, editor items, then CustomColumnDisplayText.</summary>
        Public Function GetRowCellDisplayText(ByVal rowHandle As Integer, ByVal column As GridColumn) As String
            If column Is Nothing Then Return String.Empty
            Dim value As Object = GetRowCellValue(rowHandle, column)
            Dim text As String
            Dim combo As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox = TryCast(column.ColumnEdit, DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox)
            If combo IsNot Nothing Then
                text = combo.GetDisplayText(value)
            Else
                text = column.DisplayFormat.GetDisplayText(value)
            End If
            Dim e As New CustomColumnDisplayTextEventArgs(column, value, text, GetDataSourceRowIndex(rowHandle))
            RaiseEvent CustomColumnDisplayText(Me, e)
            Return If(e.DisplayText, String.Empty)
        End Function

        Public Function GetRowCellDisplayText(ByVal rowHandle As Integer, ByVal fieldName As String) As String
            Return GetRowCellDisplayText(rowHandle, _columns.ColumnByFieldName(fieldName))
        End Function

        ''' <summary>
        ''' No CellValueChanged event follows the write in this stub. DevExpress raises
        ''' CellValueChanged when SetRowCellValue changes a cell.
        ''' </summary>
        Public Sub SetRowCellValue(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal value As Object)
            If column Is Nothing Then Return
            Dim item As Object = GetRow(rowHandle)
            If item Is Nothing Then Return
            _pushing = True
            Try
                SetValueOf(item, column.FieldName, value)
            Finally
                _pushing = False
            End Try
            If GridControl IsNot Nothing AndAlso rowHandle < GridControl.InnerGrid.RowCount Then GridControl.InnerGrid.InvalidateRow(rowHandle)
        End Sub

        Public Sub SetRowCellValue(ByVal rowHandle As Integer, ByVal fieldName As String, ByVal value As Object)
            SetRowCellValue(rowHandle, _columns.ColumnByFieldName(fieldName), value)
        End Sub

        ''' <summary>Handles of the selected rows, in row order; without multi-select, the focused row.</summary>
        Public Function GetSelectedRows() As Integer()
            Dim result As New List(Of Integer)
            If GridControl IsNot Nothing Then
                For Each r As DataGridViewRow In GridControl.InnerGrid.SelectedRows
                    If r.Index >= 0 AndAlso r.Index < _rows.Count Then result.Add(r.Index)
                Next
            End If
            Dim multi As Boolean = GridControl IsNot Nothing AndAlso GridControl.InnerGrid.MultiSelect
            If result.Count = 0 AndAlso Not multi AndAlso IsValidRowHandle(_focusedRowHandle) Then result.Add(_focusedRowHandle)
            result.Sort()
            Return result.ToArray()
        End Function

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property

        Public Sub SelectRow(ByVal rowHandle As Integer)
            If GridControl Is Nothing OrElse Not IsValidRowHandle(rowHandle) Then Return
            GridControl.InnerGrid.Rows(rowHandle).Selected = True
        End Sub

        Public Sub ClearSelection()
            If GridControl IsNot Nothing Then GridControl.InnerGrid.ClearSelection()
        End Sub

        ''' <summary>A summary of one field over the rows of the view.</summary>
        Friend Function CalcSummary(ByVal summaryType As SummaryItemType) As Object
            If summaryType = SummaryItemType.Count Then Return _rows.Count
            Return Nothing
        End Function

        Friend Function BestWidthOf(ByVal column As GridColumn) As Integer
            Dim font As Font = If(GridControl IsNot Nothing, GridControl.InnerGrid.Font, Control.DefaultFont)
            Dim w As Integer = TextRenderer.MeasureText(column.Caption, font).Width + 20
            Dim n As Integer = Math.Min(_rows.Count, If(BestFitRowLimit > 0, BestFitRowLimit, _rows.Count))
            For i As Integer = 0 To n - 1
                w = Math.Max(w, TextRenderer.MeasureText(GetRowCellDisplayText(i, column), font).Width + 10)
            Next
            Return Math.Max(w, column.MinWidth)
        End Function

        Protected Overridable ReadOnly Property BestFitRowLimit As Integer
            Get
                Return -1
            End Get
        End Property

        Public Sub BestFitColumns()
            BeginUpdate()
            For Each c As GridColumn In VisibleColumns
                c.Width = BestWidthOf(c)
            Next
            EndUpdate()
        End Sub

        ' Exports: the file holds the visible columns and the rows as the grid shows them.

        ''' <summary>The visible columns and rows: display text, or raw values with TextExportMode.Value; the footer when shown.</summary>
        Private Function ExportTable(ByVal rawValues As Boolean) As DevExpress.XtraPrinting.ExportTable
            Dim t As New DevExpress.XtraPrinting.ExportTable
            Dim cols As GridColumnReadOnlyCollection = VisibleColumns
            t.Headers.AddRange(From c As GridColumn In cols Select c.Caption)
            For r As Integer = 0 To _rows.Count - 1
                Dim row As New List(Of String)
                For Each c As GridColumn In cols
                    If rawValues Then
                        Dim v As Object = GetRowCellValue(r, c)
                        row.Add(If(v Is Nothing OrElse IsDBNull(v), String.Empty, Convert.ToString(v)))
                    Else
                        row.Add(GetRowCellDisplayText(r, c))
                    End If
                Next
                t.Rows.Add(row)
            Next
            If ExportFooter AndAlso cols.Any(Function(c) c.SummaryItem.SummaryType <> SummaryItemType.None) Then
                t.Rows.Add((From c As GridColumn In cols Select If(c.SummaryItem.SummaryType = SummaryItemType.None, String.Empty, c.SummaryItem.GetDisplayText(c.SummaryItem.SummaryValue))).ToList())
            End If
            Return t
        End Function

        Protected Overridable ReadOnly Property ExportFooter As Boolean
            Get
                Return False
            End Get
        End Property

        Public Sub ExportToXls(ByVal filePath As String, ByVal options As DevExpress.XtraPrinting.XlsExportOptions)
            ' Both the .xls and the .xlsx export go through the same WriteHtml call, so the two
            ' produce the same output. DevExpress writes a native Excel workbook in each of the
            ' two formats.
            ExportTable(options IsNot Nothing AndAlso options.TextExportMode = DevExpress.XtraPrinting.TextExportMode.Value).WriteHtml(filePath)
        End Sub

        Public Sub ExportToXlsx(ByVal filePath As String, ByVal options As DevExpress.XtraPrinting.XlsxExportOptions)
            ExportTable(options IsNot Nothing AndAlso options.TextExportMode = DevExpress.XtraPrinting.TextExportMode.Value).WriteHtml(filePath)
        End Sub

    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum DrawFocusRectStyle
        RowFocus = 2
    End Enum

    Public Enum GroupFooterShowMode
        VisibleIfExpanded = 1
        VisibleAlways = 2
    End Enum

    Public Class RowCellStyleEventArgs
        Inherits EventArgs

        Public Sub New(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal appearance As AppearanceObject)
            Me.RowHandle = rowHandle
            Me.Column = column
            Me.Appearance = appearance
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Appearance As AppearanceObject
    End Class

    Public Delegate Sub RowCellStyleEventHandler(ByVal sender As Object, ByVal e As RowCellStyleEventArgs)

    Public Class FooterCellCustomDrawEventArgs
        Inherits EventArgs

        Public Sub New(ByVal column As GridColumn, ByVal appearance As AppearanceObject)
            Me.Column = column
            Me.Appearance = appearance
        End Sub

        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property Appearance As AppearanceObject
    End Class

    Public Delegate Sub FooterCellCustomDrawEventHandler(ByVal sender As Object, ByVal e As FooterCellCustomDrawEventArgs)

    Public Class GridOptionsView
        Friend Owner As GridView
        Private _showFooter As Boolean
        Private _columnAutoWidth As Boolean = True
        Private _showIndicator As Boolean = True
        Private _rowAutoHeight As Boolean
        Private _showHorizontalLines As DefaultBoolean
        Private _showVerticalLines As DefaultBoolean

        Public Property ShowFooter As Boolean
            Get
                Return _showFooter
            End Get
            Set(ByVal value As Boolean)
                _showFooter = value
                Changed()
            End Set
        End Property

        Public Property ColumnAutoWidth As Boolean
            Get
                Return _columnAutoWidth
            End Get
            Set(ByVal value As Boolean)
                _columnAutoWidth = value
                Changed()
            End Set
        End Property

        Public Property ShowIndicator As Boolean
            Get
                Return _showIndicator
            End Get
            Set(ByVal value As Boolean)
                _showIndicator = value
                Changed()
            End Set
        End Property

        Public Property RowAutoHeight As Boolean
            Get
                Return _rowAutoHeight
            End Get
            Set(ByVal value As Boolean)
                _rowAutoHeight = value
                Changed()
            End Set
        End Property

        Public Property ShowHorizontalLines As DefaultBoolean
            Get
                Return _showHorizontalLines
            End Get
            Set(ByVal value As DefaultBoolean)
                _showHorizontalLines = value
                Changed()
            End Set
        End Property

        Public Property ShowVerticalLines As DefaultBoolean
            Get
                Return _showVerticalLines
            End Get
            Set(ByVal value As DefaultBoolean)
                _showVerticalLines = value
                Changed()
            End Set
        End Property

        ''' <summary>
        ''' ShowGroupPanel and GroupFooterShowMode are only stored in this stub; no group panel or
        ''' group footer is ever drawn. DevExpress shows a group panel above the column headers when
        ''' ShowGroupPanel is true, and it shows group footers according to GroupFooterShowMode.
        ''' </summary>
        Public Property ShowGroupPanel As Boolean = True
        Public Property BestFitMaxRowCount As Integer = -1
        Public Property GroupFooterShowMode As GroupFooterShowMode = GroupFooterShowMode.VisibleIfExpanded

        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.OptionsChanged()
        End Sub
    End Class

    Public Class GridOptionsBehavior
        Friend Owner As GridView
        Private _editable As Boolean = True

        Public Property Editable As Boolean
            Get
                Return _editable
            End Get
            Set(ByVal value As Boolean)
                _editable = value
                If Owner IsNot Nothing Then Owner.OptionsChanged()
            End Set
        End Property

        Public Property AutoPopulateColumns As Boolean = True
    End Class

    Public Class GridOptionsPrint
        Public Property AutoWidth As Boolean = True
    End Class

    Public Class GridOptionsSelection
        Friend Owner As GridView
        Private _multiSelect As Boolean

        Public Property MultiSelect As Boolean
            Get
                Return _multiSelect
            End Get
            Set(ByVal value As Boolean)
                _multiSelect = value
                If Owner IsNot Nothing Then Owner.OptionsChanged()
            End Set
        End Property

        ''' <summary>
        ''' EnableAppearanceFocusedCell is only stored, as are the settings in the customization,
        ''' hint, navigation and print option classes below; no code in this file reads them. In
        ''' DevExpress these settings change how the focused cell is painted, whether columns can be
        ''' hidden by dragging, whether cell hints appear, how the Tab key moves focus and how
        ''' columns are sized when printing.
        ''' </summary>
        Public Property EnableAppearanceFocusedCell As Boolean = True
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowQuickHideColumns As Boolean = True
    End Class

    Public Class GridOptionsMenu
        Public Property ShowGroupSummaryEditorItem As Boolean
    End Class

    Public Class GridOptionsHint
        Public Property ShowCellHints As Boolean = True
    End Class

    Public Class GridOptionsNavigation
        Public Property UseTabKey As Boolean = True
    End Class

    Public Class GridGroupSummaryItem
    End Class

    Public Class GridGroupSummaryItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridGroupSummaryItem)
    End Class

    ''' <summary>A view showing rows in a table, with a footer of column summaries.</summary>
    Public Class GridView
        Inherits DevExpress.XtraGrid.Views.Base.ColumnView

        Private ReadOnly _optionsView As New GridOptionsView
        Private ReadOnly _optionsBehavior As New GridOptionsBehavior
        Private ReadOnly _optionsSelection As New GridOptionsSelection
        Private ReadOnly _groupSummary As New GridGroupSummaryItemCollection

        Public Event RowCellStyle As RowCellStyleEventHandler
        Public Event CustomDrawFooterCell As FooterCellCustomDrawEventHandler
        Public Event StartGrouping As EventHandler

        Public Sub New()
            _optionsView.Owner = Me
            _optionsBehavior.Owner = Me
            _optionsSelection.Owner = Me
        End Sub

        Public ReadOnly Property OptionsView As GridOptionsView
            Get
                Return _optionsView
            End Get
        End Property

        Public ReadOnly Property OptionsBehavior As GridOptionsBehavior
            Get
                Return _optionsBehavior
            End Get
        End Property

        Public ReadOnly Property OptionsSelection As GridOptionsSelection
            Get
                Return _optionsSelection
            End Get
        End Property

        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu
        Public ReadOnly Property OptionsHint As New GridOptionsHint
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint

        Public ReadOnly Property GroupSummary As GridGroupSummaryItemCollection
            Get
                Return _groupSummary
            End Get
        End Property

        ''' <summary>
        ''' FocusRectStyle is stored but never read in this stub, so the focus rectangle is whatever
        ''' the DataGridView draws. DevExpress draws the focus rectangle in the style this property
        ''' sets.
        ''' </summary>
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property BestFitMaxRowCount As Integer = -1

        Protected Overrides ReadOnly Property AutoPopulateColumns As Boolean
            Get
                Return _optionsBehavior.AutoPopulateColumns
            End Get
        End Property

        Protected Overrides ReadOnly Property ExportFooter As Boolean
            Get
                Return _optionsView.ShowFooter
            End Get
        End Property

        Protected Overrides ReadOnly Property BestFitRowLimit As Integer
            Get
                If BestFitMaxRowCount > 0 Then Return BestFitMaxRowCount
                Return _optionsView.BestFitMaxRowCount
            End Get
        End Property

        Friend Sub OptionsChanged()
            If GridControl Is Nothing Then Return
            ApplyOptions(GridControl.InnerGrid)
        End Sub

        Protected Overrides Sub ApplyOptions(ByVal dgv As DataGridView)
            dgv.MultiSelect = _optionsSelection.MultiSelect
            dgv.ReadOnly = Not _optionsBehavior.Editable
            dgv.RowHeadersVisible = _optionsView.ShowIndicator
            dgv.AutoSizeColumnsMode = If(_optionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            dgv.AutoSizeRowsMode = If(_optionsView.RowAutoHeight, DataGridViewAutoSizeRowsMode.AllCells, DataGridViewAutoSizeRowsMode.None)
            If _optionsView.RowAutoHeight Then dgv.DefaultCellStyle.WrapMode = DataGridViewTriState.True
            Dim h As Boolean = _optionsView.ShowHorizontalLines <> DefaultBoolean.False
            Dim v As Boolean = _optionsView.ShowVerticalLines <> DefaultBoolean.False
            If h AndAlso v Then
                dgv.CellBorderStyle = DataGridViewCellBorderStyle.Single
            ElseIf h Then
                dgv.CellBorderStyle = DataGridViewCellBorderStyle.SingleHorizontal
            ElseIf v Then
                dgv.CellBorderStyle = DataGridViewCellBorderStyle.SingleVertical
            Else
                dgv.CellBorderStyle = DataGridViewCellBorderStyle.None
            End If
            GridControl.FooterPanel.Visible = _optionsView.ShowFooter
            GridControl.FooterPanel.Invalidate()
        End Sub

        Protected Overrides Sub Attach(ByVal grid As GridControl)
            MyBase.Attach(grid)
            AddHandler grid.FooterPanel.Paint, AddressOf Footer_Paint
            AddHandler grid.InnerGrid.Scroll, AddressOf Grid_Scroll
            ApplyOptions(grid.InnerGrid)
        End Sub

        Protected Overrides Sub Detach(ByVal grid As GridControl)
            MyBase.Detach(grid)
            RemoveHandler grid.FooterPanel.Paint, AddressOf Footer_Paint
            RemoveHandler grid.InnerGrid.Scroll, AddressOf Grid_Scroll
        End Sub

        Private Sub Grid_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs)
            GridControl.FooterPanel.Invalidate()
        End Sub

        Protected Overrides Sub OnRowCellStyle(ByVal rowHandle As Integer, ByVal column As GridColumn, ByVal appearance As AppearanceObject)
            RaiseEvent RowCellStyle(Me, New RowCellStyleEventArgs(rowHandle, column, appearance))
        End Sub

        ''' <summary>Draws the summary of each column under it, after CustomDrawFooterCell had its say.</summary>
        Private Sub Footer_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
            Dim dgv As DataGridView = GridControl.InnerGrid
            For Each dc As DataGridViewColumn In dgv.Columns
                Dim c As GridColumn = TryCast(dc.Tag, GridColumn)
                If c Is Nothing OrElse c.SummaryItem.SummaryType = SummaryItemType.None Then Continue For
                Dim r As Rectangle = dgv.GetColumnDisplayRectangle(dc.Index, False)
                If r.Width <= 0 Then Continue For
                Dim bounds As New Rectangle(r.Left, 0, r.Width, GridControl.FooterPanel.Height)
                Dim value As Object = c.SummaryItem.SummaryValue
                Dim appearance As New AppearanceObject With {.Font = dgv.Font, .ForeColor = dgv.ForeColor}
                appearance.TextOptions.HAlignment = HorzAlignment.Far
                RaiseEvent CustomDrawFooterCell(Me, New FooterCellCustomDrawEventArgs(c, appearance))
                Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis
                Select Case appearance.TextOptions.HAlignment
                    Case HorzAlignment.Near : flags = flags Or TextFormatFlags.Left
                    Case HorzAlignment.Center : flags = flags Or TextFormatFlags.HorizontalCenter
                    Case Else : flags = flags Or TextFormatFlags.Right
                End Select
                TextRenderer.DrawText(e.Graphics, c.SummaryItem.GetDisplayText(value), appearance.Font, bounds, appearance.ForeColor, flags)
            Next
        End Sub

        ''' <summary>The stand-in shows no group rows, so only negative handles other than the invalid one are group rows.</summary>
        Public Function IsGroupRow(ByVal rowHandle As Integer) As Boolean
            Return rowHandle < 0 AndAlso rowHandle <> GridControl.InvalidRowHandle AndAlso rowHandle > Integer.MinValue + 2
        End Function

        Public Function IsDataRow(ByVal rowHandle As Integer) As Boolean
            Return IsValidRowHandle(rowHandle)
        End Function

        ''' <summary>
        ''' In this stub ExpandAllGroups has an empty body, and there are no group rows for it to
        ''' expand. DevExpress expands every group row in the view.
        ''' </summary>
        Public Sub ExpandAllGroups()
        End Sub

        ''' <summary>What lies under a point of the grid control.</summary>
        Public Function CalcHitInfo(ByVal pt As Point) As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
            ' This stub fills in only the column under the point. DevExpress's GridHitInfo also
            ' reports the row handle under the point and which part of the view was hit.
            Dim info As New DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo
            If GridControl Is Nothing Then Return info
            Dim dgv As DataGridView = GridControl.InnerGrid
            Dim h As DataGridView.HitTestInfo = dgv.HitTest(pt.X, pt.Y)
            If h.ColumnIndex >= 0 Then info.Column = TryCast(dgv.Columns(h.ColumnIndex).Tag, GridColumn)
            Return info
        End Function

        Protected Overrides Sub OnGroupingChanging()
            RaiseEvent StartGrouping(Me, EventArgs.Empty)
        End Sub

    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid.ViewInfo

    Public Class GridHitInfo
        Public Property Column As GridColumn
    End Class

End Namespace
