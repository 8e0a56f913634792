' Builds a Windows Forms data grid that, whenever a DataView is bound, makes one table style whose
' column styles come from comma-separated lists of column indexes (check box, money, percent,
' decimal, date, time, locked) and from combo box sources registered per column, then sizes each
' column to its header and cell text. The list properties and SetComboBoxDataSource only store
' settings, so they must be set before DataSource is assigned for the DataSourceChanged handler to
' apply them. CurrentCellChanged keeps the previous cell in shared fields so it can toggle check
' box cells on a left click, step over read-only columns in the direction of travel, and return to
' the previous cell when SelectPreviousCell is set. Tab and Enter are rewritten before the base
' grid handles them, and an optional label over the row-header corner selects every row.
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing
Imports TELLERA.Common.Globals

<System.Drawing.ToolboxBitmapAttribute("C:\dev\TELLERA .NET\TELLERA.ico")> Public Class DataGrid

    ''' <summary>
    ''' Designer constructor: MyClass.New runs this class's own parameterless constructor first, so
    ''' the defaults set there also apply, and then registers the grid with the container so it is
    ''' disposed with it.
    ''' </summary>
    Public Sub New(ByVal Container As IContainer)
        MyClass.New() 'Required by the Windows.Forms Component Designer

        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)
    End Sub

    ''' <summary>
    ''' ColumnsVisible starts at 1, so unless the caller raises it only the first column of a bound
    ''' table gets a column style.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call

        ColumnsVisible = 1
    End Sub

    ' Member Fields
    Private astrCheckBoxColumns As ArrayList
    ''' <summary>
    ''' Flat list holding groups of four entries per combo column, in this order: column index
    ''' (Integer), DataView, display member, value member. It is filled only by
    ''' SetComboBoxDataSource and read in steps of four by DataSourceChanged.
    ''' </summary>
    Private advwComboBoxColumns As ArrayList
    ''' <summary>
    ''' Each of these column lists holds column indexes as strings, exactly as split from the
    ''' comma-separated property value. Lookups compare against Integer.ToString(), so an entry such
    ''' as " 3" or "03" never matches column 3.
    ''' </summary>
    Private astrMoneyColumns As ArrayList
    Private astrPercentColumns As ArrayList
    Private astrLockedColumns As ArrayList
    Private astrDateColumns As ArrayList
    Private astrTimeColumns As ArrayList
    Private astrDecimalColumns As ArrayList
    Private astrNumberMinimumValueColumns As ArrayList
    Private astrNumberMaximumValueColumns As ArrayList
    ''' <summary>
    ''' Number of table columns, counted from the first, that receive a column style; kept at 1 or
    ''' more by the property setter.
    ''' </summary>
    Private intColumnsVisible As Integer
    ''' <summary>
    ''' Row and column of the cell that was current before the latest CurrentCellChanged. They are
    ''' used both to detect backward keyboard movement and as the target when returning to the
    ''' previous cell.
    ''' </summary>
    Private intPreviousRow As Integer
    Private intPreviousColumn As Integer
    ''' <summary>
    ''' One-shot request, set through SelectPreviousCell, that CurrentCellChanged consumes by moving
    ''' back to the stored previous cell and clearing the flag.
    ''' </summary>
    Private blnSelectPreviousCell As Boolean
    ''' <summary>
    ''' False while the grid has focus (set by Enter) and true after Leave; a left-click check box
    ''' toggle also clears it.
    ''' </summary>
    Private blnCommitChanges As Boolean
    Private strDateFormat As String
    Private strTimeFormat As String
    ''' <summary>
    ''' Remembers whether the previous cell sat on the last row while the view had not shrunk, which
    ''' decides how the return to the previous cell is done.
    ''' </summary>
    Private blnPreviousCellIsNew As Boolean

    ''' <summary>
    ''' Created lazily by SetSelectAllLabel and placed in the parent's controls over the row-header
    ''' corner; clicking it selects all rows.
    ''' </summary>
    Private WithEvents lblSelectAll As Label
    ''' <summary>
    ''' Local copy of the row-header setting, applied to the table style that DataSourceChanged
    ''' creates.
    ''' </summary>
    Private blnRowHeadersVisible As Boolean
    Private intDecimalPlaces As Integer = 2
    ''' <summary>
    ''' Single shared bound that is given to every money, percent or decimal column listed in
    ''' NumberMinimumValueColumns; NumberMaximumValue works the same way for its list.
    ''' </summary>
    Private intNumberMinimumValue As Integer
    Private intNumberMaximumValue As Integer
    Private blnAutoSizeColumns As Boolean = True
    Private intComboBoxMaxDropDownItems As Integer = 8
    ''' <summary>
    ''' Raised only when a caller invokes FireDataModifiedEvent; nothing in this class raises it on
    ''' its own.
    ''' </summary>
    Public Event DataModified(sender As Object, e As EventArgs)

    ''' <summary>
    ''' Passed to each date column created in DataSourceChanged, so it must be set before
    ''' DataSource.
    ''' </summary>
    Private intBuildingID As Integer

    ''' <summary>
    ''' When true, DataSourceChanged gives each column a header-based width and then calls
    ''' AutoSizeColumns to widen columns to their cell text; when false, every column gets
    ''' PreferredColumnWidth.
    ''' </summary>
    Public Property AutoSizeGridColumns() As Boolean
        Get
            Return blnAutoSizeColumns
        End Get
        Set(ByVal Value As Boolean)
            blnAutoSizeColumns = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting this to true makes the next CurrentCellChanged move back to the stored previous
    ''' cell; the handler resets it to false once it has done so.
    ''' </summary>
    Public Property SelectPreviousCell() As Boolean
        Get
            Return blnSelectPreviousCell
        End Get
        Set(ByVal Value As Boolean)
            blnSelectPreviousCell = Value
        End Set
    End Property

    ''' <summary>
    ''' Zero or negative values are stored as 1, so at least one column is always generated.
    ''' Example: with a value of 3 and a five-column table, only columns 0 to 2 get styles and the
    ''' rest are not shown.
    ''' </summary>
    Public Property ColumnsVisible() As Integer
        Get
            Return intColumnsVisible
        End Get
        Set(ByVal Value As Integer)
            If Value <= 0 Then
                intColumnsVisible = 1
            Else
                intColumnsVisible = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Format applied to date columns at build time and used by AutoSizeColumns to measure date
    ''' cells.
    ''' </summary>
    Public Property DateFormat() As String
        Get
            Return strDateFormat
        End Get
        Set(ByVal Value As String)
            strDateFormat = Value
        End Set
    End Property

    Public Property TimeFormat() As String
        Get
            Return strTimeFormat
        End Get
        Set(ByVal Value As String)
            strTimeFormat = Value
        End Set
    End Property

    ''' <summary>
    ''' Joins the stored indexes with commas and removes the single trailing comma. Returns Nothing
    ''' if the list was never created, and an empty string if it exists but is empty.
    ''' </summary>
    Public Property LockedColumns() As String
        Get
            Dim strColumns As String = String.Empty
            Dim str As String
            If astrLockedColumns Is Nothing Then
                Return Nothing
            Else
                For Each str In astrLockedColumns
                    strColumns = strColumns & str & ","
                Next
                If Strings.Right(strColumns, 1) = "," Then
                    strColumns = Strings.Left(strColumns, strColumns.Length - 1)
                End If
                Return strColumns
            End If
        End Get
        Set(ByVal Value As String)
            ' The setter always clears the old list first. A Nothing or empty string compares
            ' equal to Nothing in Visual Basic, so either one leaves the list empty.
            If astrLockedColumns Is Nothing Then astrLockedColumns = New ArrayList
            astrLockedColumns.Clear()
            If Value = Nothing Then
                Exit Property
            Else
                Dim i As Integer = 1
                ' Splits on commas using 1-based positions. Example "0,3,5": i=1 finds a comma at
                ' 2 and adds "0"; i=3 finds 4 and adds "3"; i=5 finds none, so the end is taken as
                ' 6 and "5" is added; i=7 ends the loop. "1,,2" yields an empty entry, and a
                ' trailing comma adds nothing.
                Dim intSplitPosition As Integer = InStr(i, Value, ",")
                While i <= Value.Length
                    intSplitPosition = InStr(i, Value, ",")
                    If intSplitPosition = 0 Then intSplitPosition = Value.Length + 1
                    astrLockedColumns.Add(Mid(Value, i, intSplitPosition - i))
                    i = intSplitPosition + 1
                End While
            End If
        End Set
    End Property

    ''' <summary>
    ''' Indexes of columns shown as check boxes. Uses the same comma-list format and parsing as
    ''' LockedColumns.
    ''' </summary>
    Public Property CheckBoxColumns() As String
        Get
            Dim strColumns As String = String.Empty
            Dim str As String
            If astrCheckBoxColumns Is Nothing Then
                Return Nothing
            Else
                For Each str In astrCheckBoxColumns
                    strColumns = strColumns & str & ","
                Next
                If Strings.Right(strColumns, 1) = "," Then
                    strColumns = Strings.Left(strColumns, strColumns.Length - 1)
                End If
                Return strColumns
            End If
        End Get
        Set(ByVal Value As String)
            If astrCheckBoxColumns Is Nothing Then astrCheckBoxColumns = New ArrayList
            astrCheckBoxColumns.Clear()
            If Value = Nothing Then
                Exit Property
            Else
                Dim i As Integer = 1
                Dim intSplitPosition As Integer = InStr(i, Value, ",")
                While i <= Value.Length
                    intSplitPosition = InStr(i, Value, ",")
                    If intSplitPosition = 0 Then intSplitPosition = Value.Length + 1
                    astrCheckBoxColumns.Add(Mid(Value, i, intSplitPosition - i))
                    i = intSplitPosition + 1
                End While
            End If
        End Set
    End Property

    ''' <summary>
    ''' Indexes of columns built as money numeric text boxes; same comma-list format as
    ''' LockedColumns.
    ''' </summary>
    Public Property MoneyColumns() As String
        Get
            Dim strColumns As String = String.Empty
            Dim str As String
            If astrMoneyColumns Is Nothing Then
                Return Nothing
            Else
                For Each str In astrMoneyColumns
                    strColumns = strColumns & str & ","
                Next
                If Strings.Right(strColumns, 1) = "," Then
                    strColumns = Strings.Left(strColumns, strColumns.Length - 1)
                End If
                Return strColumns
            End If
        End Get
        Set(ByVal Value As String)
            If astrMoneyColumns Is Nothing Then astrMoneyColumns = New ArrayList
            astrMoneyColumns.Clear()
            If Value = Nothing Then
                Exit Property
            Else
                Dim i As Integer = 1
                Dim intSplitPosition As Integer = InStr(i, Value, ",")
                While i <= Value.Length
                    intSplitPosition = InStr(i, Value, ",")
                    If intSplitPosition = 0 Then intSplitPosition = Value.Length + 1
                    astrMoneyColumns.Add(Mid(Value, i, intSplitPosition - i))
                    i = intSplitPosition + 1
                End While
            End If
        End Set
    End Property

    ''' <summary>
    ''' Indexes of columns built as percent numeric text boxes with four decimal places; same
    ''' comma-list format.
    ''' </summary>
    Public Property PercentColumns() As String
        Get
            Dim strColumns As String = String.Empty
            Dim str As String
            If astrPercentColumns Is Nothing Then
                Return Nothing
            Else
                For Each str In astrPercentColumns
                    strColumns = strColumns & str & ","
                Next
                If Strings.Right(strColumns, 1) = "," Then
                    strColumns = Strings.Left(strColumns, strColumns.Length - 1)
                End If
                Return strColumns
            End If
        End Get
        Set(ByVal Value As String)
            If astrPercentColumns Is Nothing Then astrPercentColumns = New ArrayList
            astrPercentColumns.Clear()
            If Value = Nothing Then
                Exit Property
            Else
                Dim i As Integer = 1
                Dim intSplitPosition As Integer = InStr(i, Value, ",")
                While i <= Value.Length
                    intSplitPosition = InStr(i, Value, ",")
                    If intSplitPosition = 0 Then intSplitPosition = Value.Length + 1
                    astrPercentColumns.Add(Mid(Value, i, intSplitPosition - i))
                    i = intSplitPosition + 1
                End While
            End If
        End Set
    End Property

    ''' <summary>
    ''' Indexes of columns built as plain numeric text boxes that use DecimalPlaces; same comma-list
    ''' format.
    ''' </summary>
    Public Property DecimalColumns() As String
        Get
            Dim strColumns As String = String.Empty
            Dim str As String
            If astrDecimalColumns Is Nothing Then
                Return Nothing
            Else
                For Each str In astrDecimalColumns
                    strColumns = strColumns & str & ","
                Next
                If Strings.Right(strColumns, 1) = "," Then
                    strColumns = Strings.Left(strColumns, strColumns.Length - 1)
                End If
                Return strColumns
            End If
        End Get
        Set(ByVal Value As String)
            If astrDecimalColumns Is Nothing Then astrDecimalColumns = New ArrayList
            astrDecimalColumns.Clear()
            If Value = Nothing Then
                Exit Property
            Else
                Dim i As Integer = 1
                Dim intSplitPosition As Integer = InStr(i, Value, ",")
                While i <= Value.Length
                    intSplitPosition = InStr(i, Value, ",")
                    If intSplitPosition = 0 Then intSplitPosition = Value.Length + 1
                    astrDecimalColumns.Add(Mid(Value, i, intSplitPosition - i))
                    i = intSplitPosition + 1
                End While
            End If
        End Set
    End Property

    ''' <summary>
    ''' Applies only to decimal columns. Percent columns are fixed at 4, and money columns are left
    ''' at their own default.
    ''' </summary>
    Public Property DecimalPlaces() As Integer
        Get
            Return intDecimalPlaces
        End Get
        Set(ByVal Value As Integer)
            intDecimalPlaces = Value
        End Set
    End Property

    ''' <summary>
    ''' Indexes of columns built as calendar drop-downs using DateFormat and BuildingID; same
    ''' comma-list format.
    ''' </summary>
    Public Property DateColumns() As String
        Get
            Dim strColumns As String = String.Empty
            Dim str As String
            If astrDateColumns Is Nothing Then
                Return Nothing
            Else
                For Each str In astrDateColumns
                    strColumns = strColumns & str & ","
                Next
                If Strings.Right(strColumns, 1) = "," Then
                    strColumns = Strings.Left(strColumns, strColumns.Length - 1)
                End If
                Return strColumns
            End If
        End Get
        Set(ByVal Value As String)
            If astrDateColumns Is Nothing Then astrDateColumns = New ArrayList
            astrDateColumns.Clear()
            If Value = Nothing Then
                Exit Property
            Else
                Dim i As Integer = 1
                Dim intSplitPosition As Integer = InStr(i, Value, ",")
                While i <= Value.Length
                    intSplitPosition = InStr(i, Value, ",")
                    If intSplitPosition = 0 Then intSplitPosition = Value.Length + 1
                    astrDateColumns.Add(Mid(Value, i, intSplitPosition - i))
                    i = intSplitPosition + 1
                End While
            End If
        End Set
    End Property

    ''' <summary>
    ''' Indexes of columns built as time drop-downs using TimeFormat; same comma-list format.
    ''' </summary>
    Public Property TimeColumns() As String
        Get
            Dim strColumns As String = String.Empty
            Dim str As String
            If astrTimeColumns Is Nothing Then
                Return Nothing
            Else
                For Each str In astrTimeColumns
                    strColumns = strColumns & str & ","
                Next
                If Strings.Right(strColumns, 1) = "," Then
                    strColumns = Strings.Left(strColumns, strColumns.Length - 1)
                End If
                Return strColumns
            End If
        End Get
        Set(ByVal Value As String)
            If astrTimeColumns Is Nothing Then astrTimeColumns = New ArrayList
            astrTimeColumns.Clear()
            If Value = Nothing Then
                Exit Property
            Else
                Dim i As Integer = 1
                Dim intSplitPosition As Integer = InStr(i, Value, ",")
                While i <= Value.Length
                    intSplitPosition = InStr(i, Value, ",")
                    If intSplitPosition = 0 Then intSplitPosition = Value.Length + 1
                    astrTimeColumns.Add(Mid(Value, i, intSplitPosition - i))
                    i = intSplitPosition + 1
                End While
            End If
        End Set
    End Property

    ''' <summary>
    ''' Shadows the base property so the setting is kept for future table styles, passed to the base
    ''' grid, and used to show or hide the select-all label right away.
    ''' </summary>
    Public Overloads Property RowHeadersVisible() As Boolean
        Get
            Return blnRowHeadersVisible
        End Get
        Set(ByVal Value As Boolean)
            blnRowHeadersVisible = Value
            MyBase.RowHeadersVisible = Value

            ' Do Select All stuff
            SetSelectAllLabel()
        End Set
    End Property

    Public Property NumberMinimumValue() As Integer
        Get
            Return intNumberMinimumValue
        End Get
        Set(ByVal Value As Integer)
            intNumberMinimumValue = Value
        End Set
    End Property

    Public Property NumberMaximumValue() As Integer
        Get
            Return intNumberMaximumValue
        End Get
        Set(ByVal Value As Integer)
            intNumberMaximumValue = Value
        End Set
    End Property

    ''' <summary>
    ''' Passed to every combo box column when it is created; defaults to 8.
    ''' </summary>
    Public Property ComboBoxMaxDropDownItems() As Integer
        Get
            Return intComboBoxMaxDropDownItems
        End Get
        Set(ByVal Value As Integer)
            intComboBoxMaxDropDownItems = Value
        End Set
    End Property

    ''' <summary>
    ''' Indexes of numeric columns that receive NumberMinimumValue. Only money, percent and decimal
    ''' columns check this list.
    ''' </summary>
    Public Property NumberMinimumValueColumns() As String
        Get
            Dim strColumns As String = String.Empty
            Dim str As String
            If astrNumberMinimumValueColumns Is Nothing Then
                Return Nothing
            Else
                For Each str In astrNumberMinimumValueColumns
                    strColumns = strColumns & str & ","
                Next
                If Strings.Right(strColumns, 1) = "," Then
                    strColumns = Strings.Left(strColumns, strColumns.Length - 1)
                End If
                Return strColumns
            End If
        End Get
        Set(ByVal Value As String)
            If astrNumberMinimumValueColumns Is Nothing Then astrNumberMinimumValueColumns = New ArrayList
            astrNumberMinimumValueColumns.Clear()
            If Value = Nothing Then
                Exit Property
            Else
                Dim i As Integer = 1
                Dim intSplitPosition As Integer = InStr(i, Value, ",")
                While i <= Value.Length
                    intSplitPosition = InStr(i, Value, ",")
                    If intSplitPosition = 0 Then intSplitPosition = Value.Length + 1
                    astrNumberMinimumValueColumns.Add(Mid(Value, i, intSplitPosition - i))
                    i = intSplitPosition + 1
                End While
            End If
        End Set
    End Property

    ''' <summary>
    ''' Indexes of numeric columns that receive NumberMaximumValue, under the same rules as the
    ''' minimum list.
    ''' </summary>
    Public Property NumberMaximumValueColumns() As String
        Get
            Dim strColumns As String = String.Empty
            Dim str As String
            If astrNumberMaximumValueColumns Is Nothing Then
                Return Nothing
            Else
                For Each str In astrNumberMaximumValueColumns
                    strColumns = strColumns & str & ","
                Next
                If Strings.Right(strColumns, 1) = "," Then
                    strColumns = Strings.Left(strColumns, strColumns.Length - 1)
                End If
                Return strColumns
            End If
        End Get
        Set(ByVal Value As String)
            If astrNumberMaximumValueColumns Is Nothing Then astrNumberMaximumValueColumns = New ArrayList
            astrNumberMaximumValueColumns.Clear()
            If Value = Nothing Then
                Exit Property
            Else
                Dim i As Integer = 1
                Dim intSplitPosition As Integer = InStr(i, Value, ",")
                While i <= Value.Length
                    intSplitPosition = InStr(i, Value, ",")
                    If intSplitPosition = 0 Then intSplitPosition = Value.Length + 1
                    astrNumberMaximumValueColumns.Add(Mid(Value, i, intSplitPosition - i))
                    i = intSplitPosition + 1
                End While
            End If
        End Set
    End Property

    Public WriteOnly Property BuildingID As Integer
        Set(value As Integer)
            intBuildingID = value
        End Set
    End Property

    ''' <summary>
    ''' Rebuilds the single table style each time the data source changes. DataSource must be a
    ''' DataView, since the cast otherwise throws and the error is passed to ErrorHandler. Columns
    ''' are visited in table order, and the first matching list picks the style, in this order:
    ''' combo, check box, money, percent, decimal, date, time, otherwise plain text.
    ''' </summary>
    Private Sub DataGrid_DataSourceChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.DataSourceChanged
        Try
            If Not DataSource Is Nothing Then
                Dim objDataView As DataView = CType(DataSource, DataView)
                Dim tcolCols As DataColumnCollection = objDataView.Table.Columns
                Dim objColumn As DataColumn
                Dim i As Integer
                Dim intIndex As Integer
                Dim intColumnIndex As Integer
                Dim intCount As Integer
                Dim objStyle As New System.Windows.Forms.DataGridTableStyle
                Dim objTextBox As DataGridNumericTextBox
                Dim objGraphic As Graphics = Me.CreateGraphics()

                ' The style takes effect only if its mapping name matches the name of the bound
                ' list, which for a DataView is the underlying table's name, so that table must be
                ' named "Data".
                objStyle.MappingName = "Data"
                objStyle.ReadOnly = False
                objStyle.RowHeadersVisible = blnRowHeadersVisible
                objStyle.ForeColor = Me.ForeColor
                objStyle.BackColor = Me.BackColor
                objStyle.SelectionForeColor = Me.SelectionForeColor
                objStyle.SelectionBackColor = Me.SelectionBackColor
                objStyle.PreferredColumnWidth = Me.PreferredColumnWidth
                objStyle.PreferredRowHeight = Me.PreferredRowHeight
                objStyle.BackColor = Me.BackColor
                objStyle.AlternatingBackColor = Me.AlternatingBackColor
                objStyle.GridLineColor = Me.GridLineColor

                ' Do Select All stuff
                SetSelectAllLabel()

                For Each objColumn In objDataView.Table.Columns
                    ' A combo column matches when any stored entry equals the column index. The
                    ' inner loop then walks only the first entry of each group of four to find the
                    ' group for this column and builds the combo from that group's view and member
                    ' names.
                    If Not advwComboBoxColumns Is Nothing AndAlso advwComboBoxColumns.Contains(intIndex + intColumnIndex) Then
                        For i = 0 To advwComboBoxColumns.Count - 1 Step 4
                            If advwComboBoxColumns(i) = intIndex Then
                                intCount = objStyle.GridColumnStyles.Add(New DataGridComboBox(advwComboBoxColumns(i + 1), CStr(advwComboBoxColumns(i + 2)), CStr(advwComboBoxColumns(i + 3)), intComboBoxMaxDropDownItems))
                            End If
                        Next

                    ElseIf Not astrCheckBoxColumns Is Nothing AndAlso astrCheckBoxColumns.Contains((intIndex + intColumnIndex).ToString()) Then
                        ' Create TextBox column style and add it to the 
                        ' GridColumnsStyleCollection of the tablestyle.
                        Dim objCheckBox As New DataGridCheckBox
                        ' The check box maps 1 and 0 to true and false and does not allow a null
                        ' state.
                        objCheckBox.AllowNull = False
                        objCheckBox.TrueValue = 1
                        objCheckBox.FalseValue = 0
                        objCheckBox.NullText = False
                        intCount = objStyle.GridColumnStyles.Add(objCheckBox)

                    ElseIf Not astrMoneyColumns Is Nothing AndAlso astrMoneyColumns.Contains((intIndex + intColumnIndex).ToString()) Then
                        objTextBox = New DataGridNumericTextBox
                        objTextBox.NumberType = NumericTextBox.NumericType.Money
                        objTextBox.Alignment = HorizontalAlignment.Left
                        objTextBox.NullText = Nothing
                        If Not astrNumberMinimumValueColumns Is Nothing AndAlso astrNumberMinimumValueColumns.Contains((intIndex + intColumnIndex).ToString()) Then
                            objTextBox.MinimumValue = intNumberMinimumValue
                        End If
                        If Not astrNumberMaximumValueColumns Is Nothing AndAlso astrNumberMaximumValueColumns.Contains((intIndex + intColumnIndex).ToString()) Then
                            objTextBox.MaximumValue = intNumberMaximumValue
                        End If
                        intCount = objStyle.GridColumnStyles.Add(objTextBox)

                    ElseIf Not astrPercentColumns Is Nothing AndAlso astrPercentColumns.Contains((intIndex + intColumnIndex).ToString()) Then
                        objTextBox = New DataGridNumericTextBox
                        objTextBox.NumberType = NumericTextBox.NumericType.Percent
                        objTextBox.DecimalPlaces = 4
                        objTextBox.Alignment = HorizontalAlignment.Left
                        objTextBox.NullText = Nothing
                        If Not astrNumberMinimumValueColumns Is Nothing AndAlso astrNumberMinimumValueColumns.Contains((intIndex + intColumnIndex).ToString()) Then
                            objTextBox.MinimumValue = intNumberMinimumValue
                        End If
                        If Not astrNumberMaximumValueColumns Is Nothing AndAlso astrNumberMaximumValueColumns.Contains((intIndex + intColumnIndex).ToString()) Then
                            objTextBox.MaximumValue = intNumberMaximumValue
                        End If
                        intCount = objStyle.GridColumnStyles.Add(objTextBox)

                    ElseIf Not astrDecimalColumns Is Nothing AndAlso astrDecimalColumns.Contains((intIndex + intColumnIndex).ToString()) Then
                        objTextBox = New DataGridNumericTextBox
                        objTextBox.NumberType = NumericTextBox.NumericType.Number
                        objTextBox.DecimalPlaces = intDecimalPlaces
                        objTextBox.Alignment = HorizontalAlignment.Left
                        objTextBox.NullText = Nothing
                        If Not astrNumberMinimumValueColumns Is Nothing AndAlso astrNumberMinimumValueColumns.Contains((intIndex + intColumnIndex).ToString()) Then
                            objTextBox.MinimumValue = intNumberMinimumValue
                        End If
                        If Not astrNumberMaximumValueColumns Is Nothing AndAlso astrNumberMaximumValueColumns.Contains((intIndex + intColumnIndex).ToString()) Then
                            objTextBox.MaximumValue = intNumberMaximumValue
                        End If
                        intCount = objStyle.GridColumnStyles.Add(objTextBox)

                    ElseIf Not astrDateColumns Is Nothing AndAlso astrDateColumns.Contains((intIndex + intColumnIndex).ToString()) Then
                        ' Each date column gets the grid-wide DateFormat and BuildingID as they
                        ' stand at this moment; later changes to them do not affect columns
                        ' already built.
                        Dim col As New DataGridCalendarDropDown
                        col.DateFormat = strDateFormat
                        col.Alignment = HorizontalAlignment.Left
                        col.NullText = Nothing
                        col.BuildingID = intBuildingID
                        intCount = objStyle.GridColumnStyles.Add(col)

                    ElseIf Not astrTimeColumns Is Nothing AndAlso astrTimeColumns.Contains((intIndex + intColumnIndex).ToString()) Then
                        Dim col As New DataGridTimeDropDown
                        col.TimeFormat = strTimeFormat
                        col.Alignment = HorizontalAlignment.Left
                        col.NullText = #1/1/1900#
                        intCount = objStyle.GridColumnStyles.Add(col)

                    Else
                        ' Add returns the new style's position, and intCount is then used to set
                        ' header, mapping, width and read-only for whichever style was just added.
                        intCount = objStyle.GridColumnStyles.Add(New DataGridTextBox)
                        objStyle.GridColumnStyles.Item(intCount).NullText = Nothing
                    End If
                    objStyle.GridColumnStyles.Item(intCount).HeaderText = objColumn.ColumnName
                    objStyle.GridColumnStyles.Item(intCount).MappingName = objColumn.ColumnName
                    If blnAutoSizeColumns Then
                        ' Starting width is the header text width measured with the grid font,
                        ' wrapped at 500, plus 20; AutoSizeColumns later replaces it when
                        ' auto-sizing is on.
                        objStyle.GridColumnStyles.Item(intCount).Width = objGraphic.MeasureString(objStyle.GridColumnStyles.Item(intCount).HeaderText, Me.Font, 500).Width + 20
                    Else
                        objStyle.GridColumnStyles.Item(intCount).Width = PreferredColumnWidth
                    End If
                    If Not astrLockedColumns Is Nothing Then
                        ' Locked status is checked against the position of the style just added in
                        ' the style collection.
                        objStyle.GridColumnStyles.Item(intCount).ReadOnly = astrLockedColumns.Contains(intCount.ToString)
                    Else
                        objStyle.GridColumnStyles.Item(intCount).ReadOnly = False
                    End If
                    intIndex += 1
                    ' Stops once ColumnsVisible styles have been built. Example: a value of 1
                    ' leaves every column after the first without a style.
                    If intIndex = ColumnsVisible Then
                        Exit For
                    End If
                Next
                objGraphic.Dispose()
                ' Replaces any earlier style so only one table style exists; other methods read it
                ' as TableStyles(0).
                Me.TableStyles.Clear()
                Me.TableStyles.Add(objStyle)

                If blnAutoSizeColumns Then
                    ' Runs only after the new style is in place, because AutoSizeColumns reads
                    ' TableStyles(0).
                    AutoSizeColumns()
                End If
            End If

        Catch objException As Exception
            ErrorHandler(objException)
        End Try
    End Sub

    ''' <summary>
    ''' State shared across calls of CurrentCellChanged: the last recorded view row count, a guard
    ''' against re-entry, whether the last row counts as a new value, and whether every column is
    ''' read-only.
    ''' </summary>
    Dim intRowCount As Integer
    Dim blnIgnore As Boolean
    Dim blnNewValue As Boolean
    Dim blnReadOnly As Boolean
    ''' <summary>
    ''' Assigning CurrentCell inside this handler raises CurrentCellChanged again, so each move it
    ''' makes triggers another call. Setting blnIgnore around one assignment skips the last-row
    ''' bookkeeping on that nested call, and moving onto a read-only column repeats the skip until
    ''' an editable one is reached.
    ''' </summary>
    Public Sub DataGrid_CurrentCellChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.CurrentCellChanged
        Try
            Dim dvw As DataView = DirectCast(DataSource, DataView)
            Dim blnForward As Boolean = True
            Dim blnSide As Boolean = True
            Dim i As Integer
            Dim intFirstColumn As Integer = -1
            Dim intStart As Integer
            Dim blnMouse As Boolean

            ' Seeds the row count from the view on the first call, or whenever it is still zero.
            If intRowCount = 0 Then
                intRowCount = dvw.Count
            End If

            If Not blnIgnore Then
                ' Only the last row of the view is tracked. A view that has not shrunk since the
                ' recorded count is treated as holding a new value.
                If CurrentCell.RowNumber = dvw.Count - 1 Then
                    If dvw.Count >= intRowCount Then
                        blnNewValue = True
                    Else
                        blnNewValue = False
                    End If

                    If blnSelectPreviousCell Then
                        blnSelectPreviousCell = False
                        ' When the previous cell was new, the move back is done with blnIgnore set
                        ' so the nested call leaves this state alone. Otherwise the move runs
                        ' normally and blnNewValue is inverted.
                        If blnPreviousCellIsNew Then
                            blnPreviousCellIsNew = False
                            Dim objCell As New DataGridCell
                            objCell.ColumnNumber = intPreviousColumn
                            objCell.RowNumber = intPreviousRow
                            blnIgnore = True
                            CurrentCell = objCell
                            blnIgnore = False
                        Else
                            CurrentCell = New DataGridCell(intPreviousRow, intPreviousColumn)
                            blnNewValue = Not blnNewValue
                        End If
                    Else
                        ' Without a pending return, records the last-row state and the current row
                        ' count for the next call.
                        blnPreviousCellIsNew = blnNewValue
                        intRowCount = dvw.Count
                    End If
                End If
            End If

            If TableStyles(0).GridColumnStyles.Count > CurrentCell.ColumnNumber Then
                ' Compares the column style's full type name with the check box style class. While
                ' the left mouse button is down, a non-null cell is inverted, so one click toggles
                ' it, and blnCommitChanges is cleared.
                If TableStyles(0).GridColumnStyles(CurrentCell.ColumnNumber).GetType().ToString() = "TELLERA.Common.Controls.DataGridCheckBox" Then
                    If Not IsNull(Me(CurrentCell.RowNumber, CurrentCell.ColumnNumber)) Then
                        If Control.MouseButtons = MouseButtons.Left Then
                            blnCommitChanges = False
                            If Not Me(CurrentCell.RowNumber, CurrentCell.ColumnNumber) Then
                                Me(CurrentCell.RowNumber, CurrentCell.ColumnNumber) = True
                            Else
                                Me(CurrentCell.RowNumber, CurrentCell.ColumnNumber) = False
                            End If
                        End If
                    End If
                End If
            End If

            If blnCommitChanges AndAlso Not blnSelectPreviousCell Then
                ' Marks movement as backward when no mouse button is down and either the column
                ' decreased, unless it fell to column 0 from a column above 1, or the column
                ' increased while the row decreased. Example: (2,4) to (3,0) is forward, and (2,0)
                ' to (1,4) is backward. Both branches then store the current cell as the previous
                ' one.
                blnMouse = (((CurrentCell.ColumnNumber < intPreviousColumn) AndAlso ((CurrentCell.ColumnNumber <> 0) OrElse (intPreviousColumn <= 1))) _
                    OrElse ((CurrentCell.ColumnNumber > intPreviousColumn) AndAlso (CurrentCell.RowNumber < intPreviousRow))) _
                    AndAlso (Control.MouseButtons = MouseButtons.None)
                intPreviousRow = CurrentCell.RowNumber
                intPreviousColumn = CurrentCell.ColumnNumber
            Else
                ' Handles a pending return to the previous cell when the last-row logic above did
                ' not already consume it.
                If blnSelectPreviousCell Then
                    CurrentCell = New DataGridCell(intPreviousRow, intPreviousColumn)
                    blnSelectPreviousCell = False
                End If
                blnMouse = (((CurrentCell.ColumnNumber < intPreviousColumn) AndAlso ((CurrentCell.ColumnNumber <> 0) OrElse (intPreviousColumn <= 1))) _
                    OrElse ((CurrentCell.ColumnNumber > intPreviousColumn) AndAlso (CurrentCell.RowNumber < intPreviousRow))) _
                    AndAlso (Control.MouseButtons = MouseButtons.None)
                intPreviousRow = CurrentCell.RowNumber
                intPreviousColumn = CurrentCell.ColumnNumber
            End If

            If TableStyles(0).GridColumnStyles.Count > CurrentCell.ColumnNumber Then
                If TableStyles(0).GridColumnStyles(CurrentCell.ColumnNumber).ReadOnly Then

                    ' Counts all column styles into i and finds the first editable column. Nothing
                    ' moves when every column is read-only.
                    blnReadOnly = True
                    For Each objStyle As DataGridColumnStyle In TableStyles(0).GridColumnStyles
                        If Not objStyle.ReadOnly Then
                            If intFirstColumn = -1 Then
                                intFirstColumn = i
                            End If
                            blnReadOnly = False
                        End If
                        i += 1
                    Next
                    If blnReadOnly = False Then
                        If blnMouse Then 'If Go Backwards
                            ' Backward: moves to the nearest editable column at or left of the
                            ' current one. If none exists, it moves to the last column of the row
                            ' above, and the nested call continues the search from there.
                            For intStart = CurrentCell.ColumnNumber To 0 Step -1
                                If Not TableStyles(0).GridColumnStyles(intStart).ReadOnly Then
                                    CurrentCell = New DataGridCell(CurrentCell.RowNumber, intStart)
                                    blnForward = False
                                    Exit For
                                End If
                            Next

                            If blnForward Then
                                intStart = CurrentCell.RowNumber
                                CurrentCell = New DataGridCell(CurrentCell.RowNumber - 1, i - 1)
                            End If
                        Else  'If Go Forward
                            ' Forward: moves to the nearest editable column at or right of the
                            ' current one. If none exists, it moves to the first editable column
                            ' of the next row.
                            For intStart = CurrentCell.ColumnNumber To i - 1
                                If Not TableStyles(0).GridColumnStyles(intStart).ReadOnly Then
                                    CurrentCell = New DataGridCell(CurrentCell.RowNumber, intStart)
                                    blnSide = False
                                    Exit For
                                End If
                            Next

                            If blnSide Then
                                intStart = CurrentCell.RowNumber
                                CurrentCell = New DataGridCell(CurrentCell.RowNumber + 1, intFirstColumn)
                                ' If the row number did not change after asking for the next row,
                                ' it wraps to the first editable column of row 0.
                                If CurrentCell.RowNumber = intStart Then
                                    CurrentCell = New DataGridCell(0, intFirstColumn)
                                End If
                            End If
                        End If
                    End If
                End If
            End If

        Catch objException As Exception
            ErrorHandler(objException)
        End Try
    End Sub

    ''' <summary>
    ''' Focus entering the grid clears the commit flag, and leaving it sets the flag again;
    ''' CurrentCellChanged reads it together with SelectPreviousCell.
    ''' </summary>
    Private Sub DataGrid_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Enter
        blnCommitChanges = False
    End Sub

    Private Sub DataGrid_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Leave
        blnCommitChanges = True
    End Sub

    ''' <summary>
    ''' The key code is the low 16 bits of WParam. Tab and Enter are rewritten to key code 39 in the
    ''' ByRef message before the base grid processes it, so the grid handles them as that key. If an
    ''' exception is caught, the function returns False, the default for Boolean.
    ''' </summary>
    Protected Overrides Function ProcessKeyPreview(ByRef m As Message) As Boolean
        Try
            Dim iKeyCode As Keys = CType(m.WParam.ToInt32() And &HFFFF, Keys)
            If iKeyCode = Keys.Tab OrElse iKeyCode = Keys.Enter Then
                m.WParam = New IntPtr(39)
            End If
            Return MyBase.ProcessKeyPreview(m)
        Catch objException As Exception
            ErrorHandler(objException)
        End Try
    End Function

    ''' <summary>
    ''' Selects every row by index, from 0 to the view's count minus 1; it requires DataSource to be
    ''' a DataView.
    ''' </summary>
    Private Sub lblSelectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblSelectAll.Click
        Try
            Dim intIndex As Integer
            For intIndex = 0 To CType(DataSource, DataView).Count - 1
                Me.Select(intIndex)
            Next
        Catch objException As Exception
            ErrorHandler(objException)
        End Try
    End Sub

    Dim blnPainted As Boolean
    ''' <summary>
    ''' On the first paint only, grows the width by 2 and shrinks it back. This causes two resizes
    ''' and a layout pass, and the width ends where it started; blnPainted stops it from repeating.
    ''' </summary>
    Private Sub DataGrid_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        Try
            If Not blnPainted Then
                blnPainted = True
                Me.Width = Me.Width + 2
                Me.Width = Me.Width - 2
            End If
        Catch objException As Exception
            ErrorHandler(objException)
        End Try
    End Sub

    ''' <summary>
    ''' For each column style, in position order, starts from the header width plus 30 and widens to
    ''' the largest displayed cell width plus padding. Dates and times are measured in their
    ''' column's format, combo cells by the text the column returns for the cell's integer value,
    ''' and all others by ToString(). DataSource must be a DataView and TableStyles(0) must exist.
    ''' </summary>
    Public Sub AutoSizeColumns()
        Dim objColumnStyle As DataGridColumnStyle
        ' This local row count hides the shared field of the same name, so the CurrentCellChanged
        ' state is not touched.
        Dim intRowCount As Integer
        Dim intRow As Integer
        Dim intCol As Integer
        Dim sizF As SizeF
        Dim fltTotal As Single

        intRowCount = CType(DataSource, DataView).Count
        Dim objGraphic As Graphics = Graphics.FromHwnd(Handle)

        Dim sf As New Drawing.StringFormat(Drawing.StringFormat.GenericTypographic)
        For Each objColumnStyle In TableStyles(0).GridColumnStyles
            intRow = 0
            With objColumnStyle
                sizF = objGraphic.MeasureString(.HeaderText, Font, 500, sf)
                ' Example: a header measuring 60 gives 90. A plain text cell measuring 100 needs
                ' 110, which beats 90, so the column ends 110 wide.
                fltTotal = CType(sizF.Width, Single) + CType(30, Single)
                While intRow < intRowCount
                    ' Null cells give an empty string from ToString, which skips date, time and
                    ' combo conversion and falls through to plain text measurement.
                    If TypeOf (objColumnStyle) Is DataGridCalendarDropDown AndAlso Me.Item(intRow, intCol).ToString() <> String.Empty Then
                        sizF = objGraphic.MeasureString(Format(CDate(Me.Item(intRow, intCol).ToString()), CType(objColumnStyle, DataGridCalendarDropDown).DateFormat), Font, 500, sf)
                    ElseIf TypeOf (objColumnStyle) Is DataGridTimeDropDown AndAlso Me.Item(intRow, intCol).ToString() <> String.Empty Then
                        sizF = objGraphic.MeasureString(Format(CDate(Me.Item(intRow, intCol).ToString()), CType(objColumnStyle, DataGridTimeDropDown).TimeFormat), Font, 500, sf)
                    ElseIf TypeOf (objColumnStyle) Is DataGridComboBox AndAlso Me.Item(intRow, intCol).ToString() <> String.Empty Then
                        sizF = objGraphic.MeasureString(CType(objColumnStyle, DataGridComboBox).GetComboBoxTextValue(CInt(Me.Item(intRow, intCol))), Font, 500, sf)
                    Else
                        sizF = objGraphic.MeasureString(Me.Item(intRow, intCol).ToString(), Font, 500, sf)
                    End If

                    ' Padding is 35 for date and time columns, 30 for combo columns and 10 for the
                    ' rest; a cell only replaces the total when its padded width is larger.
                    If TypeOf (objColumnStyle) Is DataGridCalendarDropDown OrElse TypeOf (objColumnStyle) Is DataGridTimeDropDown Then
                        If sizF.Width + 35 > fltTotal Then
                            fltTotal = sizF.Width + 35
                        End If
                    ElseIf TypeOf (objColumnStyle) Is DataGridComboBox Then
                        If sizF.Width + 30 > fltTotal Then
                            fltTotal = sizF.Width + 30
                        End If
                    Else
                        If sizF.Width + 10 > fltTotal Then
                            fltTotal = sizF.Width + 10
                        End If
                    End If

                    intRow += 1
                End While

                ' intCol follows the loop position, so style N is sized from data column N.
                TableStyles(0).GridColumnStyles(intCol).Width = CType(fltTotal, Integer)
            End With

            intCol += 1
        Next

        objGraphic.Dispose()
    End Sub

    ''' <summary>
    ''' Registers the lookup view and member names for a combo column as a group of four in
    ''' advwComboBoxColumns. It must be called before DataSource is set, because only
    ''' DataSourceChanged reads the list.
    ''' </summary>
    Public Sub SetComboBoxDataSource(ByVal intColumn As Integer, ByVal dvw As DataView, ByVal strDisplayMember As String, ByVal strValueMember As String)
        Try
            If advwComboBoxColumns Is Nothing Then advwComboBoxColumns = New ArrayList
            ' Re-registering a column removes its old group first. Removal runs from the highest
            ' index down so the earlier indexes stay valid, and the new group is then added at the
            ' end.
            If advwComboBoxColumns.Contains(intColumn) Then
                Dim intCount As Integer = advwComboBoxColumns.IndexOf(intColumn)
                advwComboBoxColumns.RemoveAt(intCount + 3)
                advwComboBoxColumns.RemoveAt(intCount + 2)
                advwComboBoxColumns.RemoveAt(intCount + 1)
                advwComboBoxColumns.RemoveAt(intCount)
            End If
            advwComboBoxColumns.Add(intColumn)
            advwComboBoxColumns.Add(dvw)
            advwComboBoxColumns.Add(strDisplayMember)
            advwComboBoxColumns.Add(strValueMember)
        Catch objException As Exception
            ErrorHandler(objException)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the select-all label when row headers are on and a table style exists; otherwise it
    ''' hides the label and turns off row headers on the style. The label is created once and added
    ''' to the parent's controls, then placed 2 pixels inside the grid's top-left corner, sized to
    ''' one row header cell and brought in front of the grid.
    ''' </summary>
    Private Sub SetSelectAllLabel()
        Try
            If RowHeadersVisible AndAlso TableStyles.Count <> 0 Then
                TableStyles(0).RowHeadersVisible = True
                If lblSelectAll Is Nothing Then
                    lblSelectAll = New Label
                    Parent.Controls.Add(lblSelectAll)
                End If
                lblSelectAll.BackColor = SystemColors.Control
                lblSelectAll.Left = Left + 2
                lblSelectAll.Top = Top + 2
                lblSelectAll.Height = TableStyles(0).PreferredRowHeight + 2
                lblSelectAll.Width = RowHeaderWidth - 1
                lblSelectAll.Visible = True
                lblSelectAll.BringToFront()
            Else
                If Not lblSelectAll Is Nothing Then
                    lblSelectAll.Visible = False
                    If TableStyles.Count <> 0 Then TableStyles(0).RowHeadersVisible = False
                End If
            End If
        Catch objException As Exception
            ErrorHandler(objException)
        End Try
    End Sub

    ''' <summary>
    ''' The only path that raises DataModified; the sender and arguments given by the caller are
    ''' passed on unchanged.
    ''' </summary>
    Public Sub FireDataModifiedEvent(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent DataModified(sender, e)
    End Sub

End Class
