' Stands in for DevExpress (DevExpress.XtraGrid, DevExpress.XtraGrid.Columns): a grid control that
' shows the rows and columns of its DataSource through a DataGridView inside it, its columns and
' their summaries, and the format conditions its views apply.

Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid

    ''' <summary>Shows the rows of its DataSource; the MainView answers what is focused and selected.</summary>
    Public Class GridControl
        Inherits UserControl
        Implements ISupportInitialize

        Public Const InvalidRowHandle As Integer = Integer.MinValue

        Friend ReadOnly InnerGrid As DataGridView
        Friend ReadOnly FooterPanel As Panel
        Private _mainView As BaseView
        Private _dataSource As Object
        Private ReadOnly _views As New ViewRepositoryCollection
        Private ReadOnly _lookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Private ReadOnly _repositoryItems As New DevExpress.XtraEditors.Repository.RepositoryItemCollection
        Private ReadOnly _navigator As New ControlNavigator

        Public Sub New()
            InnerGrid = New DataGridView With {
                .Dock = DockStyle.Fill,
                .AutoGenerateColumns = False,
                .AllowUserToAddRows = False,
                .AllowUserToDeleteRows = False,
                .AllowUserToOrderColumns = True,
                .RowHeadersVisible = False,
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect,
                .MultiSelect = False,
                .ReadOnly = True,
                .BackgroundColor = SystemColors.Window,
                .BorderStyle = Windows.Forms.BorderStyle.None}
            FooterPanel = New Panel With {.Dock = DockStyle.Bottom, .Height = 20, .Visible = False}
            Controls.Add(InnerGrid)
            Controls.Add(FooterPanel)
            AddHandler InnerGrid.DoubleClick, Sub(s, e) OnDoubleClick(e)
            AddHandler InnerGrid.Click, Sub(s, e) OnClick(e)
            AddHandler InnerGrid.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler InnerGrid.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler InnerGrid.MouseMove, Sub(s, e) OnMouseMove(e)
            AddHandler InnerGrid.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler InnerGrid.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler InnerGrid.KeyPress, Sub(s, e) OnKeyPress(e)
        End Sub

        Public Overrides Property ContextMenuStrip As ContextMenuStrip
            Get
                Return MyBase.ContextMenuStrip
            End Get
            Set(ByVal value As ContextMenuStrip)
                MyBase.ContextMenuStrip = value
                InnerGrid.ContextMenuStrip = value
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                _dataSource = value
                If _mainView IsNot Nothing Then _mainView.OnDataSourceChanged()
            End Set
        End Property

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(ByVal value As BaseView)
                _mainView = value
                If value IsNot Nothing Then
                    If Not _views.Contains(value) Then _views.Add(value)
                    If value.GridControl IsNot Me Then value.GridControl = Me
                    value.OnDataSourceChanged()
                End If
            End Set
        End Property

        Public ReadOnly Property ViewCollection As ViewRepositoryCollection
            Get
                Return _views
            End Get
        End Property

        Public ReadOnly Property LookAndFeel As DevExpress.LookAndFeel.UserLookAndFeel
            Get
                Return _lookAndFeel
            End Get
        End Property

        Public ReadOnly Property RepositoryItems As DevExpress.XtraEditors.Repository.RepositoryItemCollection
            Get
                Return _repositoryItems
            End Get
        End Property

        Public ReadOnly Property EmbeddedNavigator As ControlNavigator
            Get
                Return _navigator
            End Get
        End Property


        Public Sub BeginUpdate()
            If _mainView IsNot Nothing Then _mainView.BeginUpdate()
        End Sub

        Public Sub EndUpdate()
            If _mainView IsNot Nothing Then _mainView.EndUpdate()
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, so no work is held back while designer
        ''' code sets properties; DevExpress's GridControl defers its layout and data loading
        ''' between the two calls and catches up in EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The navigator bar under a grid; only its layout settings are kept.</summary>
    Public Class ControlNavigator
        Public Property Margin As Padding
    End Class

    Public Class ViewRepositoryCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseView)

        Public Sub AddRange(ByVal views As BaseView())
            For Each v As BaseView In views
                If Not Contains(v) Then Add(v)
            Next
        End Sub
    End Class

    Public Enum ColumnGroupInterval
        Value = 1
    End Enum

    Public Enum ColumnFilterMode
        DisplayText = 1
    End Enum

    Public Enum FormatConditionEnum
        Expression = 9
    End Enum

    ''' <summary>An appearance that a view applies to the cells of rows meeting a condition.</summary>
    Public Class StyleFormatCondition
        Private ReadOnly _appearance As New AppearanceObject

        Public Property Condition As FormatConditionEnum
        Public Property Expression As String = String.Empty

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property

        ''' <summary>Tells whether the row behind the given item meets this condition.</summary>
        Friend Function Matches(ByVal view As ColumnView, ByVal rowHandle As Integer) As Boolean
            ' Only Expression conditions can match in this stub. The expression is run as an
            ' ADO.NET DataView row filter over the row's own DataTable, so rows that are not
            ' DataRow or DataRowView never match. DevExpress also evaluates comparison conditions
            ' such as Equal or Between, and it reads expressions in its own criteria language for
            ' any kind of data source.
            If Condition <> FormatConditionEnum.Expression Then Return False
            Dim row As DataRow = view.GetDataRow(rowHandle)
            If row Is Nothing OrElse String.IsNullOrEmpty(Expression) Then Return False
            Dim dv As New DataView(row.Table, Expression, String.Empty, DataViewRowState.CurrentRows)
            For Each drv As DataRowView In dv
                If drv.Row Is row Then Return True
            Next
            Return False
        End Function
    End Class

    Public Class StyleFormatConditionCollection
        Inherits System.Collections.ObjectModel.Collection(Of StyleFormatCondition)

        Friend Owner As ColumnView

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As StyleFormatCondition)
            MyBase.InsertItem(index, item)
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    ''' <summary>One column of a view, bound to a field of the data source by FieldName.</summary>
    Public Class GridColumn
        Inherits Component

        Private _fieldName As String = String.Empty
        Private _caption As String
        Private _visible As Boolean
        Private _visibleIndex As Integer = -1
        Private _width As Integer = 75
        Private ReadOnly _summaryItem As GridColumnSummaryItem
        Private ReadOnly _displayFormat As New FormatInfo
        Private ReadOnly _optionsColumn As New OptionsColumn
        Private ReadOnly _groupFormat As New FormatInfo
        Private ReadOnly _optionsFilter As New OptionsColumnFilter
        Friend Owner As GridColumnCollection

        Public Sub New()
            _summaryItem = New GridColumnSummaryItem(Me)
        End Sub

        Public ReadOnly Property View As ColumnView
            Get
                If Owner Is Nothing Then Return Nothing
                Return Owner.View
            End Get
        End Property

        Public Property FieldName As String
            Get
                Return _fieldName
            End Get
            Set(ByVal value As String)
                _fieldName = If(value, String.Empty)
                Changed()
            End Set
        End Property

        Public Property Caption As String
            Get
                If String.IsNullOrEmpty(_caption) Then Return _fieldName
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                If _visible = value Then Return
                _visible = value
                If value Then
                    If _visibleIndex < 0 Then _visibleIndex = If(Owner Is Nothing, 0, Owner.NextVisibleIndex(Me))
                Else
                    _visibleIndex = -1
                End If
                If Owner IsNot Nothing Then Owner.Renumber()
                Changed()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(ByVal value As Integer)
                If Owner IsNot Nothing AndAlso value >= 0 Then Owner.MakeRoomAt(value, Me)
                _visibleIndex = value
                _visible = value >= 0
                If Owner IsNot Nothing Then Owner.Renumber()
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(ByVal value As Integer)
                ' In this stub the width is held at or above MinWidth only; MaxWidth is stored but
                ' never applied. DevExpress also caps the width at MaxWidth when that is above
                ' zero.
                _width = Math.Max(value, MinWidth)
                If View IsNot Nothing Then View.OnColumnWidthSet(Me)
            End Set
        End Property

        Public Property MinWidth As Integer = 20
        Public Property MaxWidth As Integer
        ''' <summary>
        ''' Setting SortOrder only stores the value and does not move any rows. The order changes at
        ''' the next RefreshData, which comes from a header click, a grouping change or a change in
        ''' the data. DevExpress re-sorts the view as soon as SortOrder is set.
        ''' </summary>
        Public Property SortOrder As ColumnSortOrder = ColumnSortOrder.None
        Public Property ShowButtonMode As ShowButtonModeEnum

        Private _columnEdit As DevExpress.XtraEditors.Repository.RepositoryItem
        Public Property ColumnEdit As DevExpress.XtraEditors.Repository.RepositoryItem
            Get
                Return _columnEdit
            End Get
            Set(ByVal value As DevExpress.XtraEditors.Repository.RepositoryItem)
                _columnEdit = value
                Changed()
            End Set
        End Property

        Private _groupIndex As Integer = -1
        Public Property GroupIndex As Integer
            Get
                Return _groupIndex
            End Get
            Set(ByVal value As Integer)
                If View Is Nothing Then
                    _groupIndex = value
                Else
                    View.SetGroupIndex(Me, value)
                End If
            End Set
        End Property

        Friend Sub SetGroupIndexValue(ByVal value As Integer)
            _groupIndex = value
        End Sub

        Friend Sub SetVisibleIndexValue(ByVal value As Integer)
            _visibleIndex = value
        End Sub

        ''' <summary>Position of the column in its collection.</summary>
        Public ReadOnly Property ColumnHandle As Integer
            Get
                If Owner Is Nothing Then Return -1
                Return Owner.IndexOf(Me)
            End Get
        End Property

        Public ReadOnly Property AbsoluteIndex As Integer
            Get
                Return ColumnHandle
            End Get
        End Property

        Public ReadOnly Property SummaryItem As GridColumnSummaryItem
            Get
                Return _summaryItem
            End Get
        End Property

        Public ReadOnly Property DisplayFormat As FormatInfo
            Get
                Return _displayFormat
            End Get
        End Property

        Public ReadOnly Property GroupFormat As FormatInfo
            Get
                Return _groupFormat
            End Get
        End Property

        Public ReadOnly Property OptionsFilter As OptionsColumnFilter
            Get
                Return _optionsFilter
            End Get
        End Property

        Public Property GroupInterval As ColumnGroupInterval
        Public Property FilterMode As ColumnFilterMode

        Public ReadOnly Property OptionsColumn As OptionsColumn
            Get
                Return _optionsColumn
            End Get
        End Property

        Public Sub Group()
            If View IsNot Nothing Then View.SetGroupIndex(Me, CType(View, ColumnView).GroupCount) Else _groupIndex = 0
        End Sub

        ''' <summary>Width that fits the caption and the values shown in the grid.</summary>
        Public Function GetBestWidth() As Integer
            If View Is Nothing Then Return _width
            Return View.BestWidthOf(Me)
        End Function

        Private Sub Changed()
            If View IsNot Nothing Then View.OnColumnsChanged()
        End Sub
    End Class

    Public Enum FilterPopupMode
        List = 1
    End Enum

    Public Class OptionsColumnFilter
        Public Property FilterPopupMode As FilterPopupMode
    End Class

    Public Class OptionsColumn
        Public Property AllowSort As DefaultBoolean
    End Class

    ''' <summary>The footer summary of a column.</summary>
    Public Class GridColumnSummaryItem
        Private ReadOnly _column As GridColumn
        Private _summaryType As SummaryItemType = SummaryItemType.None

        Friend Sub New(ByVal column As GridColumn)
            _column = column
        End Sub

        Public Property SummaryType As SummaryItemType
            Get
                Return _summaryType
            End Get
            Set(ByVal value As SummaryItemType)
                _summaryType = value
                If _column.View IsNot Nothing Then _column.View.Invalidate()
            End Set
        End Property

        Public Property DisplayFormat As String = String.Empty

        Public Sub SetSummary(ByVal summaryType As SummaryItemType, ByVal displayFormat As String)
            Me.DisplayFormat = displayFormat
            Me.SummaryType = summaryType
        End Sub

        ''' <summary>The summary worked out over the rows the view shows.</summary>
        Public ReadOnly Property SummaryValue As Object
            Get
                If _column.View Is Nothing Then Return Nothing
                ' Only Count yields a value, which is the number of rows the view holds. Sum, Min,
                ' Max and Average yield Nothing, so their footer cells show empty text. DevExpress
                ' computes each of these over the column's values.
                Return _column.View.CalcSummary(_summaryType)
            End Get
        End Property

        Public Function GetDisplayText(ByVal value As Object) As String
            If value Is Nothing Then Return String.Empty
            If String.IsNullOrEmpty(DisplayFormat) Then
                If _summaryType = SummaryItemType.Count Then Return value.ToString()
                Return String.Format("{0}", value)
            End If
            Return String.Format(DisplayFormat, value)
        End Function
    End Class

    ''' <summary>The columns of a view.</summary>
    Public Class GridColumnCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridColumn)

        Friend ReadOnly View As ColumnView

        Public Sub New(ByVal view As ColumnView)
            Me.View = view
        End Sub

        ''' <summary>The column bound to the given field, or Nothing.</summary>
        Default Public Overloads ReadOnly Property Item(ByVal fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property

        Public Function ColumnByFieldName(ByVal fieldName As String) As GridColumn
            For Each c As GridColumn In Me
                If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
            Next
            Return Nothing
        End Function

        Public Overloads Function Insert(ByVal index As Integer) As GridColumn
            Dim c As New GridColumn
            MyBase.Insert(index, c)
            Return c
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridColumn)
            item.Owner = Me
            MyBase.InsertItem(index, item)
            If View IsNot Nothing Then View.OnColumnsChanged()
        End Sub

        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            Dim c As GridColumn = Me(index)
            MyBase.RemoveItem(index)
            c.Owner = Nothing
            Renumber()
            If View IsNot Nothing Then View.OnColumnsChanged()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each c As GridColumn In Me
                c.Owner = Nothing
            Next
            MyBase.ClearItems()
            If View IsNot Nothing Then View.OnColumnsChanged()
        End Sub

        Friend Function NextVisibleIndex(ByVal except As GridColumn) As Integer
            Dim n As Integer = 0
            For Each c As GridColumn In Me
                If c IsNot except AndAlso c.VisibleIndex >= 0 Then n = Math.Max(n, c.VisibleIndex + 1)
            Next
            Return n
        End Function

        ''' <summary>Numbers the visible columns 0, 1, 2... in their present order.</summary>
        Friend Sub Renumber()
            Dim i As Integer = 0
            For Each c As GridColumn In (From x As GridColumn In Me Where x.VisibleIndex >= 0 Order By x.VisibleIndex).ToList()
                c.SetVisibleIndexValue(i)
                i += 1
            Next
        End Sub

        ''' <summary>Moves visible columns at or after the given index one place on.</summary>
        Friend Sub MakeRoomAt(ByVal index As Integer, ByVal column As GridColumn)
            Dim taken As Boolean = False
            For Each c As GridColumn In Me
                If c IsNot column AndAlso c.VisibleIndex = index Then taken = True
            Next
            If Not taken Then Return
            For Each c As GridColumn In Me
                If c IsNot column AndAlso c.VisibleIndex >= index Then c.SetVisibleIndexValue(c.VisibleIndex + 1)
            Next
        End Sub
    End Class

    Public Class GridColumnReadOnlyCollection
        Inherits System.Collections.ObjectModel.ReadOnlyCollection(Of GridColumn)

        Public Sub New(ByVal list As IList(Of GridColumn))
            MyBase.New(list)
        End Sub
    End Class

    Public Class GridColumnSortInfoCollection
        Inherits GridColumnReadOnlyCollection

        Public Sub New(ByVal list As IList(Of GridColumn))
            MyBase.New(list)
        End Sub
    End Class

End Namespace
