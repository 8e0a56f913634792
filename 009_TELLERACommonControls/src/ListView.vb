' Fills a Windows Forms list view from a DataView. Setting DataSource calls BindData, which
' rebuilds the column headers when blnSetColumns is set or when no headers exist yet. It then
' turns each row into a ListViewItem with one subitem for every table column, and formats each
' cell according to the column-index lists held by comma-separated properties such as DateColumns
' and MoneyColumns. After the items are added, SetColumnWidths sizes the columns, either directly
' or through a timer, and SetColorColumns paints color cells from integer ARGB values. Sorting is
' driven by column clicks through a ListViewSorter that is created on the first SortColumn call.
' Format lists should be set before DataSource, because cell text is produced only during a bind.
Imports System.Math
Imports System.Drawing
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Data
Imports TELLERA.Common.Controls.ListViewSorting
Imports DevExpress.XtraGrid.Views.Base
Imports TELLERA.Common
Imports TELLERA.Kernel

<ToolboxBitmap("C:\dev\TELLERA .NET\TELLERA.ico")> _
Partial Public Class ListView
    Inherits System.Windows.Forms.ListView

#Region "Public Declarations"

    ''' <summary>
    ''' Declared in the derived class alongside the base DoubleClick; ListView_DoubleClick raises it
    ''' at most once until tmrDoubleClick fires and clears blnDoubleClicked, so rapid repeated
    ''' double clicks reach subscribers once.
    ''' </summary>
    Public Event DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs)

    ''' <summary>
    ''' Remembers one color cell whose ARGB text was blanked while its row was selected, so
    ''' SetColorColumns can put the text and colors back on its next call.
    ''' </summary>
    Private Structure stcColorListViewItem
        Public Item As System.Windows.Forms.ListViewItem
        Public Column As Integer
        Public Text As String
    End Structure

    Private Structure stcColumn
        Public Column As Integer
        Public Width As Integer
    End Structure

#End Region

#Region "Private Declarations"

    ''' <summary>
    ''' The bound view; BindData reads both its rows and its Table.Columns, and SelectItem reads its
    ''' column count, so it must be set before those run.
    ''' </summary>
    Private dvwDataSource As DataView

    ''' <summary>
    ''' Number of leading table columns that get headers; columns past this count still become
    ''' subitems with unformatted text, so SelectItem can search them.
    ''' </summary>
    Private intColumnsVisible As Integer
    Private intSortColumn As Integer
    ''' <summary>
    ''' Digits used by the "f" format for DecimalColumns; the constructor sets 2, so 3.14159 shows
    ''' as "3.14".
    ''' </summary>
    Private intDecimalPlaces As Integer
    ''' <summary>
    ''' Index of the first selected item as of the last selection change; BindData scrolls back to
    ''' it after a rebind when it is not 0.
    ''' </summary>
    Private intSelectedIndex As Integer
    ''' <summary>
    ''' The type of list this ListView is to display. See ENUM "NavigatorListType".
    ''' </summary>
    Private intListType As Constants.NavigatorListType

    ''' <summary>
    ''' The type of group browse list this ListView is to display. See ENUM "GroupBrowseListType".
    ''' </summary>
    Private intGroupBrowseListType As Constants.GroupBrowseListType

    ''' <summary>
    ''' When empty at bind time, BindData fills it with the user's short date format; if it is still
    ''' empty, date cells use the "Short Date" named format.
    ''' </summary>
    Private strDateFormat As String
    Private strTimeFormat As String

    ''' <summary>
    ''' Each of these lists holds zero-based column indexes as strings, for example "3", parsed from
    ''' the matching comma-separated property and compared with CInt or ToString during binding and
    ''' sorting.
    ''' </summary>
    Private astrDateColumns As ArrayList
    Private astrTimeColumns As ArrayList
    Private astrPercentColumns As ArrayList
    Private astrMoneyColumns As ArrayList
    Private aintSelected As ArrayList
    Private astrDecimalColumns As ArrayList
    Private astrColorColumns As ArrayList
    ''' <summary>
    ''' Entries of stcColorListViewItem for color cells blanked because their row was selected;
    ''' SetColorColumns restores and clears them on every full pass.
    ''' </summary>
    Private alvwColorSelectedItems As ArrayList

    Private astrWeekdayColumns As ArrayList

    ''' <summary>
    ''' Cache written by ItemSelected; Clear resets it to Nothing.
    ''' </summary>
    Private lvwItemSelected As System.Windows.Forms.ListViewItem

    ''' <summary>
    ''' Created on the first SortColumn call and kept as ListViewItemSorter until Clear drops it, so
    ''' the next sort starts with a fresh sorter.
    ''' </summary>
    Private objSorter As ListViewSorter

    ''' <summary>
    ''' Small Marlett-font label hosted inside the list; clicking it re-sorts the current sort
    ''' column with the order switched.
    ''' </summary>
    Private lblSortLabel As System.Windows.Forms.Label

    ''' <summary>
    ''' When True, the next BindData calls Clear and rebuilds headers instead of clearing only the
    ''' rows; every format-list setter raises it and BindData lowers it once headers are built.
    ''' </summary>
    Private blnSetColumns As Boolean
    Private blnSimpleSelect As Boolean
    ''' <summary>
    ''' The existence flags below record, at header-build time, whether the table has the named
    ''' column, so the row loop reads that column only when it is present.
    ''' </summary>
    Private blnActiveColumnExists As Boolean
    Private blnExceedsBuildingHoursExists As Boolean
    ''' <summary>
    ''' Set during a bind when any row has a nonzero ExceedsBuildingHours value; exposed through the
    ''' ExceedsBuildingHours property.
    ''' </summary>
    Private blnExceedsBuildingHours As Boolean
    Private blnNavigator As Boolean
    Private blnGroupBrowse As Boolean
    Private blnGroupStatusColumnExists As Boolean
    Private blnSortColumn As Boolean
    ''' <summary>
    ''' While both this and blnInitialized are True, WndProc drops background-erase messages;
    ''' AutoSizeColumns sets it and the auto-size timer tick clears it.
    ''' </summary>
    Private blnCancelBackground As Boolean
    ''' <summary>
    ''' Guards the public DoubleClick event; only the double-click timer tick resets it.
    ''' </summary>
    Private blnDoubleClicked As Boolean
    ''' <summary>
    ''' Becomes True on the first tmrInvalidate tick after the control is first shown, so
    ''' background-erase suppression cannot start before the control has painted once.
    ''' </summary>
    Private blnInitialized As Boolean
    ''' <summary>
    ''' When False, the next auto-size timer tick runs AutoSizeColumnWidths; Clear and the sizing
    ''' properties reset it.
    ''' </summary>
    Private blnAutoSized As Boolean
    Private blnPriceColumnExists As Boolean
    Private blnSizingColorColumn As Boolean
    Private blnSelectedColumnExists As Boolean


    Private treNavigatorNode As NavigatorNode

    ''' <summary>
    ''' Emptied at the start of each bind.
    ''' </summary>
    Private astcColumns As New ArrayList
    ''' <summary>
    ''' Column indexes stored as Integers, not strings; BindData gives these columns a blank header
    ''' and width 0 and blanks their cell text, and AutoSizeColumnWidths forces width 0 again after
    ''' auto-sizing.
    ''' </summary>
    Private aintZeroWidthColumns As New ArrayList

    ''' <summary>
    ''' Width in pixels given to color columns; at 0, BindData sizes them with -2 instead.
    ''' </summary>
    Private dblColorColumnWidth As Double

    ''' <summary>
    ''' Per-column width overrides (Column, Width) written by SetColumnWidth and read through
    ''' dvwColumnWidths when BindData builds headers; Clear(True) disposes both.
    ''' </summary>
    Private dtbColumnWidths As DataTable
    Private dvwColumnWidths As DataView

    Private blnAutoSizeColumns As Boolean = True

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Builds the control with double buffering, one visible column, auto-sizing on and two decimal
    ''' places, and hosts the hidden sort label inside the list.
    ''' </summary>
    Public Sub New()

        MyBase.New()

        InitializeComponent()

        ' Both styles together make painting go to an off-screen buffer during WM_PAINT, which
        ' reduces flicker on redraw.
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)

        ' Goes through the property setter, so blnSetColumns is raised by the change from 0 to 1
        ' and the first bind rebuilds headers.
        ColumnsVisible = 1
        AutoSizeColumnHeaders = True

        lblSortLabel = New System.Windows.Forms.Label
        ' The label is a child control, so clicks on it would not reach ColumnClick; this handler
        ' routes them to SortColumn.
        AddHandler lblSortLabel.Click, AddressOf SortArrow_Click
        Me.Controls.Add(lblSortLabel)
        lblSortLabel.Top = MyBase.Top
        lblSortLabel.BackColor = SystemColors.Control
        lblSortLabel.Height = 15
        lblSortLabel.Width = 16
        ' Character set 2 is the symbol charset, which Marlett needs for its glyphs to render.
        lblSortLabel.Font = New Font("Marlett", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(2, Byte))
        lblSortLabel.Text = CStr(5)
        lblSortLabel.BringToFront()
        lblSortLabel.Visible = False
        Me.intDecimalPlaces = 2

        ' TELLERAUser can be Nothing, for example in the designer; the date format then stays
        ' empty until BindData supplies a default or falls back to "Short Date".
        If TELLERAUser IsNot Nothing Then
            Me.strDateFormat = TELLERAUser.FormatDateShortPlusDay
        End If

    End Sub

#End Region

#Region "Public Properties"

    ''' <summary>
    ''' Chooses between deferred HeaderSize auto-sizing and stretching the last column to fill the
    ''' width (see SetColumnWidths); changing it resets blnAutoSized so the next timer tick sizes
    ''' again.
    ''' </summary>
    Public Property AutoSizeColumnHeaders As Boolean
        Get
            Return blnAutoSizeColumns
        End Get
        Set(ByVal value As Boolean)
            blnAutoSizeColumns = value
            blnAutoSized = False
        End Set
    End Property
    ''' <summary>
    ''' The change test runs before clamping, so a value that differs from the current count always
    ''' marks the headers for a rebuild; values of zero or below are stored as 1.
    ''' </summary>
    Public Property ColumnsVisible() As Integer
        Get
            Return intColumnsVisible
        End Get
        Set(ByVal value As Integer)

            blnSetColumns = value <> intColumnsVisible

            If value <= 0 Then
                intColumnsVisible = 1
            Else
                intColumnsVisible = value
            End If
            blnAutoSized = False
        End Set
    End Property
    ''' <summary>
    ''' Assigning a non-Nothing view binds immediately; assigning Nothing only drops the reference
    ''' and leaves the current items on screen.
    ''' </summary>
    Public Property DataSource() As DataView
        Get
            Return dvwDataSource
        End Get
        Set(ByVal Value As DataView)
            dvwDataSource = Value
            If dvwDataSource IsNot Nothing Then
                BindData()
            End If

        End Set
    End Property
    ''' <summary>
    ''' Getter joins the list back with commas, for example ["0","4"] gives "0,4", and returns
    ''' Nothing when no list was ever created.
    ''' </summary>
    Public Property ColorColumns() As String
        Get

            Dim strColorColumns As String
            Dim strListItem As String

            If astrColorColumns Is Nothing Then
                Return Nothing
            Else
                strColorColumns = String.Empty
                ' Builds "0,4," and then trims the trailing comma; an existing but empty list
                ' returns an empty string.
                For Each strListItem In astrColorColumns
                    strColorColumns = strColorColumns & strListItem & ","
                Next strListItem
                'Remove last comma
                If Microsoft.VisualBasic.Strings.Right(strColorColumns, 1) = "," Then
                    strColorColumns = Microsoft.VisualBasic.Strings.Left(strColorColumns, strColorColumns.Length - 1)
                End If
                Return strColorColumns
            End If
        End Get
        Set(ByVal Value As String)

            ' Setter parses a comma-separated list of column indexes, replacing any previous
            ' entries, and marks headers for a rebuild.
            If astrColorColumns Is Nothing Then
                astrColorColumns = New ArrayList
            End If

            'Clear existing strings from collection
            astrColorColumns.Clear()

            ' In VB an empty string equals Nothing, so both leave the list empty.
            If Value <> Nothing Then

                ' InStr and Mid are 1-based; for "1,3" the loop adds "1" (start 1, comma 2), then
                ' "3" (start 3, no comma so end 4), and stops when start becomes 5; a trailing
                ' comma, as in "1,", adds nothing more.
                Dim intStart As Integer = 1
                Dim intDelimiter As Integer = InStr(intStart, Value, ",")

                Do Until intStart > Value.Length
                    intDelimiter = InStr(intStart, Value, ",")
                    ' No further comma means the last name runs to the end of the string.
                    If intDelimiter = 0 Then
                        intDelimiter = Value.Length + 1
                    End If
                    'Add the name to the list
                    astrColorColumns.Add(Mid(Value, intStart, intDelimiter - intStart))
                    intStart = intDelimiter + 1
                Loop

            End If

            ' Color columns change header text and widths, so the next bind must rebuild the
            ' headers.
            blnSetColumns = True

        End Set
    End Property
    ''' <summary>
    ''' Read by BindData when building headers and by SizeColorColumns after auto-sizing; changing
    ''' it has no effect until one of those runs.
    ''' </summary>
    Public Property ColorColumnWidth() As Double
        Get
            Return dblColorColumnWidth
        End Get
        Set(ByVal Value As Double)
            dblColorColumnWidth = Value
        End Set
    End Property
    ''' <summary>
    ''' Same parse and join rules as ColorColumns; cells in these columns are formatted with
    ''' DateFormat, or with the user's date-time format for a few named date columns.
    ''' </summary>
    Public Property DateColumns() As String
        Get

            Dim strDateColumns As String
            Dim strListItem As String

            If astrDateColumns Is Nothing Then
                Return Nothing
            Else
                strDateColumns = String.Empty
                For Each strListItem In astrDateColumns
                    strDateColumns = strDateColumns & strListItem & ","
                Next strListItem
                'Remove last comma
                If Microsoft.VisualBasic.Strings.Right(strDateColumns, 1) = "," Then
                    strDateColumns = Microsoft.VisualBasic.Strings.Left(strDateColumns, strDateColumns.Length - 1)
                End If
                Return strDateColumns
            End If
        End Get
        Set(ByVal Value As String)

            If astrDateColumns Is Nothing Then
                astrDateColumns = New ArrayList
            End If

            'Clear existing strings from collection
            astrDateColumns.Clear()

            If Value <> Nothing Then

                Dim intStart As Integer = 1
                Dim intDelimiter As Integer = InStr(intStart, Value, ",")

                Do Until intStart > Value.Length
                    intDelimiter = InStr(intStart, Value, ",")
                    If intDelimiter = 0 Then
                        intDelimiter = Value.Length + 1
                    End If
                    'Add the name to the list
                    astrDateColumns.Add(Mid(Value, intStart, intDelimiter - intStart))
                    intStart = intDelimiter + 1
                Loop

            End If

            blnSetColumns = True

        End Set
    End Property
    ''' <summary>
    ''' Same parse and join rules as ColorColumns; these cells show the full day name ("dddd"), and
    ''' BindData also adds columns whose name contains "Day Of The Week".
    ''' </summary>
    Public Property WeekdayColumns() As String
        Get

            Dim strWeekdayColumns As String
            Dim strListItem As String

            If astrWeekdayColumns Is Nothing Then
                Return Nothing
            Else
                strWeekdayColumns = String.Empty
                For Each strListItem In astrWeekdayColumns
                    strWeekdayColumns = strWeekdayColumns & strListItem & ","
                Next strListItem
                'Remove last comma
                If Microsoft.VisualBasic.Strings.Right(strWeekdayColumns, 1) = "," Then
                    strWeekdayColumns = Microsoft.VisualBasic.Strings.Left(strWeekdayColumns, strWeekdayColumns.Length - 1)
                End If
                Return strWeekdayColumns
            End If
        End Get
        Set(ByVal Value As String)

            If astrWeekdayColumns Is Nothing Then
                astrWeekdayColumns = New ArrayList
            End If

            'Clear existing strings from collection
            astrWeekdayColumns.Clear()

            If Value <> Nothing Then

                Dim intStart As Integer = 1
                Dim intDelimiter As Integer = InStr(intStart, Value, ",")

                Do Until intStart > Value.Length
                    intDelimiter = InStr(intStart, Value, ",")
                    If intDelimiter = 0 Then
                        intDelimiter = Value.Length + 1
                    End If
                    'Add the name to the list
                    astrWeekdayColumns.Add(Mid(Value, intStart, intDelimiter - intStart))
                    intStart = intDelimiter + 1
                Loop

            End If

            blnSetColumns = True

        End Set
    End Property

    ''' <summary>
    ''' Used only when a bind formats DateColumns cells; changing it does not reformat existing
    ''' items.
    ''' </summary>
    Public Property DateFormat() As String
        Get
            Return strDateFormat
        End Get
        Set(ByVal Value As String)
            strDateFormat = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns the first entry of SelectedItems, or Nothing when nothing is selected or the lookup
    ''' fails.
    ''' </summary>
    Public ReadOnly Property ItemSelected() As System.Windows.Forms.ListViewItem
        Get
            Try
                lvwItemSelected = Nothing

                ' Only the first entry matters, so the loop stops after one pass.
                For Each lvwItem As System.Windows.Forms.ListViewItem In SelectedItems
                    lvwItemSelected = lvwItem
                    Exit For
                Next lvwItem

                ' Assigning to the property name sets the getter's return value.
                ItemSelected = lvwItemSelected

            Catch ex As Exception
                ErrorHandler(ex)
                Return Nothing
            End Try
        End Get
    End Property
    ''' <summary>
    ''' Sets the type of list this ListView is to display. See ENUM "NavigatorListType".
    ''' </summary>
    Public WriteOnly Property ListType() As TELLERA.Common.Constants.NavigatorListType
        Set(ByVal Value As TELLERA.Common.Constants.NavigatorListType)
            intListType = Value
        End Set
    End Property
    ''' <summary>
    ''' Sets the type of  group browse list this ListView is to display. See ENUM "GroupBrowseListType".
    ''' </summary>
    Public WriteOnly Property GroupListType() As TELLERA.Common.Constants.GroupBrowseListType
        Set(ByVal Value As TELLERA.Common.Constants.GroupBrowseListType)
            intGroupBrowseListType = Value
        End Set
    End Property

    Public Property MultiSelectSimple() As Boolean
        Get
            Return blnSimpleSelect
        End Get
        Set(ByVal Value As Boolean)
            blnSimpleSelect = Value
        End Set
    End Property

    ''' <summary>
    ''' When True and the table has a GroupStatusID column, BindData picks the first-column image
    ''' from the group status.
    ''' </summary>
    Public Property GroupBrowse() As Boolean
        Get
            Return blnGroupBrowse
        End Get
        Set(ByVal Value As Boolean)
            blnGroupBrowse = Value
        End Set
    End Property

    ''' <summary>
    ''' Enables the per-list-type image and color rules in BindData; those rules read
    ''' treNavigatorNode, so NavigatorNode must be set for the types that use it.
    ''' </summary>
    Public Property Navigator() As Boolean
        Get
            Return blnNavigator
        End Get
        Set(ByVal Value As Boolean)
            blnNavigator = Value
        End Set
    End Property

    ''' <summary>
    ''' Node whose ImageIndex and ForeColor are copied onto items in several navigator list types,
    ''' and which is cast to ServiceOrderNode when ServiceOrder headers are built.
    ''' </summary>
    Public Property NavigatorNode() As NavigatorNode
        Get
            Return treNavigatorNode
        End Get
        Set(ByVal Value As NavigatorNode)
            treNavigatorNode = Value
        End Set
    End Property

    ''' <summary>
    ''' Same parse and join rules as ColorColumns; numeric cells are formatted with "p4", so 0.125
    ''' shows as 12.5000 with the culture's percent sign.
    ''' </summary>
    Public Property PercentColumns() As String
        Get

            Dim strPercentColumns As String
            Dim strListItem As String

            If astrPercentColumns Is Nothing Then
                Return Nothing
            Else
                strPercentColumns = String.Empty
                For Each strListItem In astrPercentColumns
                    strPercentColumns = strPercentColumns & strListItem & ","
                Next strListItem
                'Remove last comma
                If Microsoft.VisualBasic.Strings.Right(strPercentColumns, 1) = "," Then
                    strPercentColumns = Microsoft.VisualBasic.Strings.Left(strPercentColumns, strPercentColumns.Length - 1)
                End If
                Return strPercentColumns
            End If
        End Get
        Set(ByVal Value As String)

            If astrPercentColumns Is Nothing Then
                astrPercentColumns = New ArrayList
            End If

            'Clear existing strings from collection
            astrPercentColumns.Clear()

            If Value <> Nothing Then

                Dim intStart As Integer = 1
                Dim intDelimiter As Integer = InStr(intStart, Value, ",")

                Do Until intStart > Value.Length
                    intDelimiter = InStr(intStart, Value, ",")
                    If intDelimiter = 0 Then
                        intDelimiter = Value.Length + 1
                    End If
                    'Add the name to the list
                    astrPercentColumns.Add(Mid(Value, intStart, intDelimiter - intStart))
                    intStart = intDelimiter + 1
                Loop

            End If

            blnSetColumns = True

        End Set
    End Property
    ''' <summary>
    ''' Same parse and join rules as ColorColumns; numeric cells use
    ''' Constants.TELLERACurrencyFormat, and other values are shown as they are.
    ''' </summary>
    Public Property MoneyColumns() As String
        Get

            Dim strMoneyColumns As String
            Dim strListItem As String

            If astrMoneyColumns Is Nothing Then
                Return Nothing
            Else
                strMoneyColumns = String.Empty
                For Each strListItem In astrMoneyColumns
                    strMoneyColumns = strMoneyColumns & strListItem & ","
                Next strListItem
                'Remove last comma
                If Microsoft.VisualBasic.Strings.Right(strMoneyColumns, 1) = "," Then
                    strMoneyColumns = Microsoft.VisualBasic.Strings.Left(strMoneyColumns, strMoneyColumns.Length - 1)
                End If
                Return strMoneyColumns
            End If
        End Get
        Set(ByVal Value As String)

            If astrMoneyColumns Is Nothing Then
                astrMoneyColumns = New ArrayList
            End If

            'Clear existing strings from collection
            astrMoneyColumns.Clear()

            If Value <> Nothing Then

                Dim intStart As Integer = 1
                Dim intDelimiter As Integer = InStr(intStart, Value, ",")

                Do Until intStart > Value.Length
                    intDelimiter = InStr(intStart, Value, ",")
                    If intDelimiter = 0 Then
                        intDelimiter = Value.Length + 1
                    End If
                    'Add the name to the list
                    astrMoneyColumns.Add(Mid(Value, intStart, intDelimiter - intStart))
                    intStart = intDelimiter + 1
                Loop

            End If

            blnSetColumns = True

        End Set
    End Property
    ''' <summary>
    ''' Same parse and join rules as ColorColumns; numeric cells use "f" followed by DecimalPlaces,
    ''' so with 2 places 7 shows as "7.00".
    ''' </summary>
    Public Property DecimalColumns() As String
        Get

            Dim strDecimalColumns As String
            Dim strListItem As String

            If astrDecimalColumns Is Nothing Then
                Return Nothing
            Else
                strDecimalColumns = String.Empty
                For Each strListItem In astrDecimalColumns
                    strDecimalColumns = strDecimalColumns & strListItem & ","
                Next strListItem
                'Remove last comma
                If Microsoft.VisualBasic.Strings.Right(strDecimalColumns, 1) = "," Then
                    strDecimalColumns = Microsoft.VisualBasic.Strings.Left(strDecimalColumns, strDecimalColumns.Length - 1)
                End If
                Return strDecimalColumns
            End If
        End Get
        Set(ByVal Value As String)

            If astrDecimalColumns Is Nothing Then
                astrDecimalColumns = New ArrayList
            End If

            'Clear existing strings from collection
            astrDecimalColumns.Clear()

            If Value <> Nothing Then

                Dim intStart As Integer = 1
                Dim intDelimiter As Integer = InStr(intStart, Value, ",")

                Do Until intStart > Value.Length
                    intDelimiter = InStr(intStart, Value, ",")
                    If intDelimiter = 0 Then
                        intDelimiter = Value.Length + 1
                    End If
                    'Add the name to the list
                    astrDecimalColumns.Add(Mid(Value, intStart, intDelimiter - intStart))
                    intStart = intDelimiter + 1
                Loop

            End If

            blnSetColumns = True

        End Set
    End Property
    ''' <summary>
    ''' Read when a decimal column is formatted during a bind; changing it later does not reformat
    ''' items already shown.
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
    ''' Lets a caller force or cancel a header rebuild on the next bind without changing any format
    ''' list.
    ''' </summary>
    Public WriteOnly Property ResetColumns() As Boolean
        Set(ByVal Value As Boolean)
            blnSetColumns = Value
        End Set
    End Property
    ''' <summary>
    ''' Index of the column last sorted or clicked; the parameterless SortColumn overloads reuse it.
    ''' </summary>
    Public ReadOnly Property SortedColumn() As Integer
        Get
            Return intSortColumn
        End Get
    End Property
    ''' <summary>
    ''' When empty, time cells use the "Medium Time" named format.
    ''' </summary>
    Public Property TimeFormat() As String
        Get
            Return strTimeFormat
        End Get
        Set(ByVal Value As String)
            strTimeFormat = Value
        End Set
    End Property
    ''' <summary>
    ''' Same parse and join rules as ColorColumns; time columns are also treated as date-time
    ''' columns when sorting.
    ''' </summary>
    Public Property TimeColumns() As String
        Get

            Dim strTimeColumns As String
            Dim strListItem As String

            If astrTimeColumns Is Nothing Then
                Return Nothing
            Else
                strTimeColumns = String.Empty
                For Each strListItem In astrTimeColumns
                    strTimeColumns = strTimeColumns & strListItem & ","
                Next strListItem
                'Remove last comma
                If Microsoft.VisualBasic.Strings.Right(strTimeColumns, 1) = "," Then
                    strTimeColumns = Microsoft.VisualBasic.Strings.Left(strTimeColumns, strTimeColumns.Length - 1)
                End If
                Return strTimeColumns
            End If
        End Get
        Set(ByVal Value As String)

            If astrTimeColumns Is Nothing Then
                astrTimeColumns = New ArrayList
            End If

            'Clear existing strings from collection
            astrTimeColumns.Clear()

            If Value <> Nothing Then

                Dim intStart As Integer = 1
                Dim intDelimiter As Integer = InStr(intStart, Value, ",")

                Do Until intStart > Value.Length
                    intDelimiter = InStr(intStart, Value, ",")
                    If intDelimiter = 0 Then
                        intDelimiter = Value.Length + 1
                    End If
                    'Add the name to the list
                    astrTimeColumns.Add(Mid(Value, intStart, intDelimiter - intStart))
                    intStart = intDelimiter + 1
                Loop

            End If

            blnSetColumns = True

        End Set
    End Property
    ''' <summary>
    ''' Creates the list on first access and returns the live list, so callers can add indexes
    ''' directly; unlike the string setter this does not raise blnSetColumns, so a header rebuild
    ''' has to be requested separately if needed.
    ''' </summary>
    Public ReadOnly Property ColumnsDates() As ArrayList
        Get
            If astrDateColumns Is Nothing Then
                astrDateColumns = New ArrayList
                Return astrDateColumns
            Else
                Return astrDateColumns
            End If
        End Get
    End Property

    ''' <summary>
    ''' Also used by BindData to record columns whose names contain "Day Of The Week".
    ''' </summary>
    Public ReadOnly Property ColumnsWeekdays() As ArrayList
        Get
            If astrWeekdayColumns Is Nothing Then
                astrWeekdayColumns = New ArrayList
                Return astrWeekdayColumns
            Else
                Return astrWeekdayColumns
            End If
        End Get
    End Property

    Public ReadOnly Property ColumnsColors() As ArrayList
        Get
            If astrColorColumns Is Nothing Then
                astrColorColumns = New ArrayList
                Return astrColorColumns
            Else
                Return astrColorColumns
            End If
        End Get
    End Property
    Public ReadOnly Property ColumnsTimes() As ArrayList
        Get
            If astrTimeColumns Is Nothing Then
                astrTimeColumns = New ArrayList
                Return astrTimeColumns
            Else
                Return astrTimeColumns
            End If
        End Get
    End Property

    Public ReadOnly Property ColumnsMoney() As ArrayList
        Get
            If astrMoneyColumns Is Nothing Then
                astrMoneyColumns = New ArrayList
                Return astrMoneyColumns
            Else
                Return astrMoneyColumns
            End If
        End Get
    End Property

    Public ReadOnly Property ColumnsPercentages() As ArrayList
        Get
            If astrPercentColumns Is Nothing Then
                astrPercentColumns = New ArrayList
                Return astrPercentColumns
            Else
                Return astrPercentColumns
            End If
        End Get
    End Property
    Public ReadOnly Property ColumnsDecimals() As ArrayList
        Get
            If astrDecimalColumns Is Nothing Then
                astrDecimalColumns = New ArrayList
                Return astrDecimalColumns
            Else
                Return astrDecimalColumns
            End If
        End Get
    End Property
    Public ReadOnly Property ExceedsBuildingHours() As Boolean
        Get
            Return blnExceedsBuildingHours
        End Get
    End Property
    ''' <summary>
    ''' Callers add Integer indexes here, since BindData and AutoSizeColumnWidths test Contains with
    ''' Integer values; a string entry would not match.
    ''' </summary>
    Public ReadOnly Property ColumnsZeroWidth() As ArrayList
        Get
            If aintZeroWidthColumns Is Nothing Then
                aintZeroWidthColumns = New ArrayList
                Return aintZeroWidthColumns
            Else
                Return aintZeroWidthColumns
            End If
        End Get
    End Property

#End Region

#Region "Event Handlers"

    ''' <summary>
    ''' Reuses intSortColumn and switches the sort order, as a second header click does.
    ''' </summary>
    Private Sub SortArrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SortColumn()

    End Sub
    Private Sub ListView_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles MyBase.ColumnClick

        Try

            ' Stored before sorting so the parameterless SortColumn overloads, and the sort label,
            ' act on the clicked column.
            intSortColumn = e.Column

            SortColumn()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub ListView_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged

        ' Becoming visible re-applies widths, because a list that was hidden during binding may
        ' not have sized its columns correctly.
        SetColumnWidths()
        ' Starts the one-shot tmrInvalidate only before the first initialization; its tick sets
        ' blnInitialized.
        If Not blnInitialized AndAlso Me.Visible Then
            tmrInvalidate.Enabled = True
        End If


    End Sub

    Private Sub ListView_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp

        ' Passes True so only the focused, unselected row's color cells are repainted after a
        ' click.
        SetColorColumns(True)

    End Sub

    Private Sub ListView_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SelectedIndexChanged

        Try

            ' Goes through ItemSelected, which returns the first selected item; with no selection
            ' the index falls back to 0, which BindData treats as nothing to scroll to.
            If SelectedItems.Count > 0 Then
                intSelectedIndex = ItemSelected.Index
            Else
                intSelectedIndex = 0
            End If

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

        ' Runs even when the index lookup failed, so blanked color cells of newly unselected rows
        ' are restored.
        SetColorColumns()

    End Sub

    Private Sub ListView_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus

        Try

            ' With color columns present, a list that gains focus with nothing selected selects
            ' its first row, which raises SelectedIndexChanged and repaints the color cells.
            If astrColorColumns IsNot Nothing Then
                If astrColorColumns.Count <> 0 Then
                    If ItemSelected Is Nothing AndAlso Items.Count <> 0 Then
                        Items(0).Selected = True
                    End If
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' One-shot tick: disabling the timer first keeps it from firing again while sizing runs.
    ''' </summary>
    Private Sub tmrAutoSizeColumns_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAutoSizeColumns.Tick

        Try

            tmrAutoSizeColumns.Enabled = False

            ' Sizing needs at least one header; blnAutoSized lets a caller skip repeated sizing
            ' until a property or Clear resets it.
            If Me.Columns.Count > 0 Then
                If Not blnAutoSized Then
                    AutoSizeColumnWidths()
                End If
            End If

            ' Ends the background-erase suppression that AutoSizeColumns started.
            blnCancelBackground = False


        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub


    Protected Overrides Sub WndProc(ByRef m As Message)
        'Prevents flicker when values are being updated in the ListView
        Try

            ' Message 0x14 is WM_ERASEBKGND; turning it into 0 (WM_NULL) makes the base window
            ' skip erasing the background, but only after the first initialization tick and while
            ' blnCancelBackground is set.
            If blnCancelBackground AndAlso blnInitialized Then
                If m.Msg = &H14 Then
                    m.Msg = &H0
                End If

            End If
            MyBase.WndProc(m)

        Catch ex As Exception
            ErrorHandler(ex)

        End Try


    End Sub

    ''' <summary>
    ''' Calls DoEvents first so pending input, including any queued second double click, is handled
    ''' while blnDoubleClicked is still True and the extra event is swallowed.
    ''' </summary>
    Private Sub tmrDoubleClick_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDoubleClick.Tick

        Try
            Application.DoEvents()
            tmrDoubleClick.Enabled = False
            blnDoubleClicked = False

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    Private Sub ListView_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick

        Try

            ' The flag suppresses repeat events; the timer is restarted on every double click, so
            ' the quiet period runs from the last one.
            If Not blnDoubleClicked Then

                blnDoubleClicked = True

                RaiseEvent DoubleClick(Me, e)

            End If

            tmrDoubleClick.Enabled = True

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub


    ''' <summary>
    ''' One-shot tick that marks the control as initialized; WndProc checks this flag before
    ''' suppressing background erases.
    ''' </summary>
    Private Sub tmrInvalidate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrInvalidate.Tick

        tmrInvalidate.Enabled = False
        blnInitialized = True

    End Sub


#End Region

#Region "Private methods"

    ''' <summary>
    ''' Sizes every column to its header text, then forces zero-width and color-column widths, then
    ''' applies small width corrections that depend on the column count and the parent form.
    ''' </summary>
    Private Sub AutoSizeColumnWidths()

        Try

            ' HeaderSize fits each column to its header text only, not to its cell contents.
            AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)

            'Set Zero Width Columns
            For Each intColumn As Integer In aintZeroWidthColumns
                ' Indexes past the last header are skipped so a stale zero-width entry cannot
                ' throw.
                If intColumn <= Columns.Count - 1 Then
                    Columns(intColumn).Width = 0
                End If
            Next

            'Note: this is really strange;  if the listview has only one column, it will allow the width to be beyond the 
            'width of the parent control;  if there are more than one columns visible, the width will adjust to the width of
            'the parent control (leaving a little extra space for the vertical scroll bar)
            SizeColorColumns()

            If Columns.Count = 1 Then
                ' Example: Width 200 with a single column 198 wide gives a difference of 2, which
                ' is below 4, so the column shrinks to 196.
                If Me.Width - Columns(0).Width < 4 Then
                    Columns(0).Width -= 2
                End If
            End If

            'Listview within a building combo box requires additional width for vertical scroll bar since
            'it does not update with viewport is shrunken with scroll bar
            If TypeOf Me.Parent Is frmBuildingComboBoxList Then
                'only for windows vista and later
                If System.Environment.OSVersion.Version.Major >= 6 Then
                    Columns(0).Width = Me.Width - 17
                End If
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Applies ColorColumnWidth to every color column; entries must be numeric strings within the
    ''' header range, otherwise the error goes to ErrorHandler and the remaining columns are not
    ''' sized.
    ''' </summary>
    Private Sub SizeColorColumns()

        Try

            blnSizingColorColumn = True

            If astrColorColumns IsNot Nothing Then
                For Each strColumn As String In astrColorColumns
                    Columns(CInt(strColumn)).Width = CInt(dblColorColumnWidth)
                Next
            End If

            blnSizingColorColumn = False

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region "Public methods"

    ''' <summary>
    ''' Defers sizing to tmrAutoSizeColumns so it runs after the current message finishes;
    ''' background erases are suppressed until the tick only when the list has a small image list.
    ''' </summary>
    Public Sub AutoSizeColumns()

        Me.blnCancelBackground = SmallImageList IsNot Nothing

        Me.tmrAutoSizeColumns.Enabled = True

    End Sub

    ''' <summary>
    ''' Rebuilds items from dvwDataSource: optionally rebuilds headers, then formats each cell of
    ''' each row, sets item images, colors and checks, adds all items in one batch, and finally
    ''' re-applies widths and color cells.
    ''' </summary>
    Private Sub BindData()

        Dim dvwRowTable As DataRowView

        Dim clmColumn As DataColumn

        Dim lviItem As System.Windows.Forms.ListViewItem = Nothing

        Dim colColumns As DataColumnCollection
        Dim clmListColumn As System.Windows.Forms.ColumnHeader

        Dim intColumnCount As Integer
        Dim intRowCount As Integer
        ' Static keeps the price column index between calls, so a bind that reuses the existing
        ' headers still knows where to insert the price text.
        Static intPriceColumnIndex As Integer

        Dim strText As String
        Dim strColumns As String
        Dim strPrice As String
        Dim strDatePrice As String
        Dim strHalfDayPrice As String
        Dim strFullDayPrice As String

        Dim strFlatPrice As String
        Dim strMinimumCharge As String
        Dim strMaxCharge As String
        Dim strDiscount As String

        Dim blnExclude As Boolean
        Dim blnHiddenColumn As Boolean
        Dim blnColorItem As Boolean
        Dim blnUpdating As Boolean

        Dim blnFlatAmount As Boolean
        Dim blnDiscount As Boolean
        Dim blnMinimumCharge As Boolean
        Dim blnMaxCharge As Boolean

        Dim lviItems() As System.Windows.Forms.ListViewItem = Nothing

        ' Set outside the Try and restored after it, so the cursor returns to default even when
        ' binding fails.
        Me.Cursor = Cursors.WaitCursor

        ' Recomputed on every bind; only a row with a nonzero ExceedsBuildingHours value sets it
        ' again.
        blnExceedsBuildingHours = False

        'Clear ColumnControls ArrayList
        astcColumns.Clear()

        strText = String.Empty
        strPrice = String.Empty

        Try

            lblSortLabel.Visible = False

            ' With no headers, as on the first bind or after Clear removed them, headers must be
            ' built whatever blnSetColumns says.
            If Me.Columns.Count = 0 Then
                blnSetColumns = True
            End If

            'If the DataSource has not have changed, clear the row collection
            'Note: If DataSource has changed, Clear method will also clear existing column collection
            If blnSetColumns Then
                ' Clear here is this class's overload with formats kept: it removes items and
                ' headers and drops the sorter, while the column format lists survive.
                Me.Clear()
            Else
                Me.Items.Clear()
            End If

            ' blnUpdating records that BeginUpdate ran, so the Catch can balance it with
            ' EndUpdate.
            Me.BeginUpdate()
            blnUpdating = True

            If blnSetColumns Then

                'Set the column collection

                If TELLERAUser IsNot Nothing And (strDateFormat = Nothing OrElse strDateFormat.Length = 0) Then
                    strDateFormat = TELLERAUser.FormatDateShort
                End If

                ' Caps the header count at the table's column count; this goes through the setter,
                ' which raises blnSetColumns, but that flag is lowered once headers are built.
                If ColumnsVisible > dvwDataSource.Table.Columns.Count Then
                    ColumnsVisible = dvwDataSource.Table.Columns.Count
                End If

                colColumns = dvwDataSource.Table.Columns
                Dim intColumnWidth As Integer = CInt(Me.Width / ColumnsVisible)

                ' Headers are collected in an array and added with one AddRange, which is cheaper
                ' than adding them one at a time.
                Dim aobjColumns(ColumnsVisible - 1) As System.Windows.Forms.ColumnHeader

                For Each clmColumn In colColumns

                    ' The counter is 1-based here, so intColumnCount - 1 is the zero-based column
                    ' index used in every list lookup below.
                    intColumnCount += 1

                    If intColumnCount > ColumnsVisible Then Exit For

                    clmListColumn = New System.Windows.Forms.ColumnHeader

                    ' Columns whose names contain "Day Of The Week" are added to the weekday list
                    ' so their cells show day names.
                    If InStr(clmColumn.ColumnName, "Day Of The Week") <> 0 Then
                        If Not astrColorColumns Is Nothing Then
                            If Not astrColorColumns.Contains(intColumnCount - 1) Then
                                ColumnsWeekdays.Add(intColumnCount - 1)
                            End If
                        End If
                    End If

                    ' Header choice per column: color columns get no title and ColorColumnWidth
                    ' (or -2), zero-width columns get no title and width 0, and the rest get the
                    ' column name with a stored width from SetColumnWidth or -2.
                    If Not astrColorColumns Is Nothing Then
                        If astrColorColumns.Contains((intColumnCount - 1).ToString) Then
                            clmListColumn.Text = String.Empty
                            If dblColorColumnWidth > 0 Then
                                clmListColumn.Width = CInt(dblColorColumnWidth)
                            Else
                                ' In Windows Forms a header width of -2 auto-sizes the column to
                                ' its header text.
                                clmListColumn.Width = -2
                            End If
                        Else
                            'Add column title
                            If aintZeroWidthColumns.Contains(intColumnCount - 1) Then
                                clmListColumn.Text = String.Empty
                                clmListColumn.Width = 0
                            Else
                                clmListColumn.Text = clmColumn.ToString()
                                If dvwColumnWidths IsNot Nothing Then
                                    ' Filters the stored widths to this column; exactly one match
                                    ' supplies the width, and none falls back to -2.
                                    dvwColumnWidths.RowFilter = "Column = " & CStr(intColumnCount - 1)
                                    If dvwColumnWidths.Count = 1 Then
                                        clmListColumn.Width = CInt(dvwColumnWidths.Item(0).Item("Width"))
                                    Else
                                        clmListColumn.Width = -2
                                    End If
                                Else
                                    clmListColumn.Width = -2
                                End If
                            End If
                        End If
                    Else
                        'Add column title
                        If aintZeroWidthColumns.Contains(intColumnCount - 1) Then
                            clmListColumn.Text = String.Empty
                            clmListColumn.Width = 0
                        Else
                            clmListColumn.Text = clmColumn.ToString()
                            If dvwColumnWidths IsNot Nothing Then
                                dvwColumnWidths.RowFilter = "Column = " & CStr(intColumnCount - 1)
                                If dvwColumnWidths.Count = 1 Then
                                    clmListColumn.Width = CInt(dvwColumnWidths.Item(0).Item("Width"))
                                Else
                                    clmListColumn.Width = -2
                                End If
                            Else
                                clmListColumn.Width = -2
                            End If
                        End If
                    End If

                    clmListColumn.TextAlign = HorizontalAlignment.Left

                    aobjColumns(intColumnCount - 1) = clmListColumn

                Next clmColumn

                ' A nonzero count converts to True, so headers are added only when the table has
                ' at least one column.
                If intColumnCount Then
                    Me.Columns.AddRange(aobjColumns)
                End If

                blnPriceColumnExists = False

                If blnNavigator Then
                    Select Case intListType
                        Case Constants.NavigatorListType.ServiceOrder
                            ' Service-order navigator lists for these four category types get an
                            ' extra Price header after the data headers; its text is built per row
                            ' from pricing columns further down.
                            If CType(treNavigatorNode, ServiceOrderNode).CategoryType = Constants.CategoryType.CateringOrder OrElse _
                               CType(treNavigatorNode, ServiceOrderNode).CategoryType = Constants.CategoryType.Stores OrElse _
                               CType(treNavigatorNode, ServiceOrderNode).CategoryType = Constants.CategoryType.Audiovisual OrElse _
                               CType(treNavigatorNode, ServiceOrderNode).CategoryType = Constants.CategoryType.Security Then
                                clmListColumn = New System.Windows.Forms.ColumnHeader
                                clmListColumn.Text = "Price"
                                clmListColumn.TextAlign = HorizontalAlignment.Left
                                clmListColumn.Width = -2
                                Me.Columns.Add(clmListColumn)
                                blnPriceColumnExists = True
                                intPriceColumnIndex = intColumnCount - 1
                            End If
                    End Select
                End If

                ' The flags below are set only when headers are rebuilt and read for every row, so
                ' a bind that reuses headers keeps the previous table's answers.
                If colColumns.Contains("Active") Then
                    blnActiveColumnExists = True
                Else
                    blnActiveColumnExists = False
                End If

                ' The Selected column is looked up only for checkbox lists, because it drives item
                ' check state.
                If Me.CheckBoxes Then
                    If colColumns.Contains("Selected") Then
                        blnSelectedColumnExists = True
                    Else
                        blnSelectedColumnExists = False
                    End If
                End If

                If colColumns.Contains("ExceedsBuildingHours") Then
                    blnExceedsBuildingHoursExists = True
                Else
                    blnExceedsBuildingHoursExists = False
                End If

                If blnGroupBrowse Then
                    If colColumns.Contains("GroupStatusID") Then
                        blnGroupStatusColumnExists = True
                    Else
                        blnGroupStatusColumnExists = False
                    End If

                Else
                    blnGroupStatusColumnExists = False
                End If

                ' Headers now match the format lists; later binds clear only rows until a setter
                ' or ResetColumns raises the flag again.
                blnSetColumns = False

            End If 'blnSetColumns = True then

            If dvwDataSource.Count > 0 Then
                ' One slot per row; with no rows the array stays Nothing, and the batch add below
                ' is skipped.
                ReDim lviItems(dvwDataSource.Count - 1)
            End If

            ' Each row becomes one item; intColumnCount restarts at 0 here and counts zero-based
            ' over every table column, hidden ones included.
            For Each dvwRowTable In dvwDataSource 'Iterating through each row in the datasource

                intColumnCount = 0
                For Each clmColumn In dvwDataSource.Table.Columns

                    blnExclude = False
                    blnColorItem = False

                    ' Columns beyond ColumnsVisible skip all the format lists below and keep their
                    ' raw text, so they can carry values such as IDs for SelectItem.
                    blnHiddenColumn = intColumnCount >= intColumnsVisible

                    ' Zero-width columns get empty text and bypass every later formatting step.
                    If aintZeroWidthColumns.Contains(intColumnCount) Then
                        blnExclude = True
                        strText = String.Empty
                    End If

                    'The following checks for formatting exceptions
                    'in each case, once a formatting exception is found the 
                    'loop iterates to the next column in the row
                    If Not blnHiddenColumn AndAlso Not blnExclude Then
                        If Not astrDateColumns Is Nothing Then
                            For Each strColumns In astrDateColumns
                                If intColumnCount = CInt(strColumns) Then
                                    blnExclude = True
                                    ' Nulls and values that cannot be read as dates are shown as
                                    ' they are, with null becoming an empty string through Nz.
                                    If IsNull(dvwRowTable.Item(clmColumn.ToString)) OrElse Not IsDate(dvwRowTable.Item(clmColumn.ToString)) Then
                                        strText = CType(Nz(dvwRowTable.Item(clmColumn.ToString), String.Empty), String)
                                    Else
                                        If strDateFormat = Nothing OrElse strDateFormat.Length = 0 Then
                                            strText = Format(CDate(dvwRowTable.Item(clmColumn.ToString)), "Short Date")
                                        Else
                                            'Quick fix to get Date Added data to display.  This data is missing because fields themselves have no formatting due to vPriorFacility1.
                                            If (clmColumn.ToString.Contains("Date Changed") OrElse clmColumn.ToString.Contains("Date Added") OrElse clmColumn.ToString.Contains("Notification Date")) Then
                                                strText = Format(CDate(dvwRowTable.Item(clmColumn.ToString)), TELLERAUser.FormatDateTimeShort)
                                            Else
                                                strText = Format(CDate(dvwRowTable.Item(clmColumn.ToString)), strDateFormat)
                                            End If
                                        End If
                                    End If
                                End If
                            Next strColumns
                        End If
                    End If

                    If Not blnHiddenColumn AndAlso Not blnExclude Then
                        If Not astrWeekdayColumns Is Nothing Then
                            For Each strColumns In astrWeekdayColumns
                                If intColumnCount = CInt(strColumns) Then
                                    blnExclude = True
                                    If IsNull(dvwRowTable.Item(clmColumn.ToString)) OrElse Not IsDate(dvwRowTable.Item(clmColumn.ToString)) Then
                                        strText = CType(Nz(dvwRowTable.Item(clmColumn.ToString), String.Empty), String)
                                    Else
                                        ' "dddd" gives the full day name, for example Monday.
                                        strText = Format(CDate(dvwRowTable.Item(clmColumn.ToString)), "dddd")
                                    End If
                                End If
                            Next strColumns
                        End If
                    End If

                    If Not blnHiddenColumn AndAlso Not blnExclude Then
                        If Not astrTimeColumns Is Nothing Then
                            For Each strColumns In astrTimeColumns
                                If intColumnCount = CInt(strColumns) Then
                                    blnExclude = True
                                    If IsNull(dvwRowTable.Item(clmColumn.ToString)) OrElse Not IsDate(dvwRowTable.Item(clmColumn.ToString)) Then
                                        strText = CType(Nz(dvwRowTable.Item(clmColumn.ToString), String.Empty), String)
                                    Else
                                        If strTimeFormat = Nothing OrElse strTimeFormat.Length = 0 Then
                                            ' "Medium Time" is a named VB format; it is used only
                                            ' when TimeFormat is empty.
                                            strText = Format(CDate(dvwRowTable.Item(clmColumn.ToString)), "Medium Time")
                                        Else
                                            strText = Format(CDate(dvwRowTable.Item(clmColumn.ToString)), strTimeFormat)
                                        End If
                                    End If
                                End If
                            Next strColumns
                        End If
                    End If

                    If Not blnHiddenColumn AndAlso Not blnExclude Then
                        If Not astrPercentColumns Is Nothing Then
                            For Each strColumns In astrPercentColumns
                                If intColumnCount = CInt(strColumns) Then
                                    blnExclude = True
                                    ' Only numeric values are formatted; text values pass through
                                    ' unchanged, and null becomes empty.
                                    If Not IsNumeric(dvwRowTable.Item(clmColumn.ToString)) Then
                                        strText = CType(Nz(dvwRowTable.Item(clmColumn.ToString), String.Empty), String)
                                    Else
                                        ' "p4" multiplies by 100 and keeps four decimals, so 0.125
                                        ' becomes 12.5000 followed by the culture's percent sign.
                                        strText = Format(CDbl(dvwRowTable.Item(clmColumn.ToString)), "p4")
                                    End If
                                End If
                            Next strColumns
                        End If
                    End If

                    If Not blnHiddenColumn AndAlso Not blnExclude Then
                        If Not astrMoneyColumns Is Nothing Then
                            For Each strColumns In astrMoneyColumns
                                If intColumnCount = CInt(strColumns) Then
                                    blnExclude = True
                                    If Not IsNumeric(dvwRowTable.Item(clmColumn.ToString)) Then
                                        strText = CType(Nz(dvwRowTable.Item(clmColumn.ToString), String.Empty), String)
                                    Else
                                        strText = Format(CDbl(dvwRowTable.Item(clmColumn.ToString)), Constants.TELLERACurrencyFormat)
                                    End If
                                End If
                            Next strColumns
                        End If
                    End If

                    If Not blnHiddenColumn AndAlso Not blnExclude Then
                        If Not astrDecimalColumns Is Nothing Then
                            For Each strColumns In astrDecimalColumns
                                If intColumnCount = CInt(strColumns) Then
                                    blnExclude = True
                                    If Not IsNumeric(dvwRowTable.Item(clmColumn.ToString)) Then
                                        strText = CType(Nz(dvwRowTable.Item(clmColumn.ToString), String.Empty), String)
                                    Else
                                        ' Builds a format such as "f2" from DecimalPlaces.
                                        strText = Format(CDbl(dvwRowTable.Item(clmColumn.ToString)), "f" & intDecimalPlaces)
                                    End If
                                End If
                            Next strColumns
                        End If
                    End If

                    If Not blnHiddenColumn AndAlso Not blnExclude Then
                        If Not astrColorColumns Is Nothing Then
                            For Each strColumns In astrColorColumns
                                If intColumnCount = CInt(strColumns) Then
                                    blnExclude = True
                                    ' A color cell must hold a numeric ARGB value; anything else
                                    ' leaves the cell blank and uncolored.
                                    If IsNull(dvwRowTable.Item(clmColumn.ToString)) OrElse Not IsNumeric(dvwRowTable.Item(clmColumn.ToString)) Then
                                        strText = String.Empty
                                    Else
                                        ' blnColorItem makes the item-building step below paint
                                        ' this cell with the value as both fore and back color,
                                        ' which hides the number inside a color swatch.
                                        blnColorItem = True
                                        strText = CType(dvwRowTable.Item(clmColumn.ToString), String)
                                    End If
                                End If
                            Next strColumns
                        End If
                    End If

                    ' Runs for hidden columns too, because only the format lists and zero-width
                    ' columns set blnExclude; these fixed column names get day, month or year
                    ' text, and every other column gets its raw value.
                    If Not blnExclude Then
                        If clmColumn.ToString = "Booking Day Of The Week" OrElse clmColumn.ToString = "Weekday" Then
                            If IsNull(dvwRowTable.Item(clmColumn.ToString)) OrElse Not IsDate(dvwRowTable.Item(clmColumn.ToString)) Then
                                strText = CType(Nz(dvwRowTable.Item(clmColumn.ToString), String.Empty), String)
                            Else
                                strText = Format(CDate(dvwRowTable.Item(clmColumn.ToString)), "dddd")
                            End If
                        ElseIf clmColumn.ToString = "Month" Then
                            If IsNull(dvwRowTable.Item(clmColumn.ToString)) OrElse Not IsDate(dvwRowTable.Item(clmColumn.ToString)) Then
                                strText = CType(Nz(dvwRowTable.Item(clmColumn.ToString), String.Empty), String)
                            Else
                                ' "MMMM" gives the full month name and "yyyy" below gives the
                                ' four-digit year.
                                strText = Format(CDate(dvwRowTable.Item(clmColumn.ToString)), "MMMM")
                            End If
                        ElseIf clmColumn.ToString = "Year" Then
                            If IsNull(dvwRowTable.Item(clmColumn.ToString)) OrElse Not IsDate(dvwRowTable.Item(clmColumn.ToString)) Then
                                strText = CType(Nz(dvwRowTable.Item(clmColumn.ToString), String.Empty), String)
                            Else
                                strText = Format(CDate(dvwRowTable.Item(clmColumn.ToString)), "yyyy")
                            End If
                        Else
                            strText = CType(Nz(dvwRowTable.Item(clmColumn.ToString), String.Empty), String)
                        End If
                    End If

                    ' Column 0 creates the item, and each later column appends a subitem, so a row
                    ' ends with one subitem for every table column.
                    If intColumnCount = 0 Then
                        If blnColorItem Then
                            lviItem = New System.Windows.Forms.ListViewItem
                            ' Per-subitem colors only show when the item's own style is switched
                            ' off for its subitems.
                            lviItem.UseItemStyleForSubItems = False
                            ' Replaces the default first subitem so it carries the color from the
                            ' ARGB text, for example -65536 gives opaque red.
                            lviItem.SubItems(0) = New System.Windows.Forms.ListViewItem.ListViewSubItem(lviItem, strText, System.Drawing.Color.FromArgb(CInt(strText)), System.Drawing.Color.FromArgb(CInt(strText)), lviItem.Font)
                        Else
                            lviItem = New System.Windows.Forms.ListViewItem(strText)
                        End If
                    Else
                        If blnColorItem Then
                            lviItem.UseItemStyleForSubItems = False
                            lviItem.SubItems.Add(strText, System.Drawing.Color.FromArgb(CInt(strText)), System.Drawing.Color.FromArgb(CInt(strText)), lviItem.Font)
                        Else
                            ' Non-color cells get the standard system text and window colors
                            ' explicitly.
                            lviItem.SubItems.Add(strText, SystemColors.ControlText, SystemColors.Window, lviItem.Font)
                        End If
                    End If

                    'if it's a new lviItems (row),
                    'check if it's an inactive building/room and change the item font with gary color if it is
                    If blnActiveColumnExists Then
                        If IsNumeric(dvwRowTable.Item("Active")) Then
                            If CInt(dvwRowTable.Item("Active")) = 0 Then
                                lviItem.Font = InactiveFont
                                lviItem.ForeColor = InactiveColor
                            End If
                        End If
                    End If

                    'i.e. Selection Screen 1 or 2
                    If blnSelectedColumnExists Then
                        If IsNumeric(dvwRowTable.Item("Selected")) Then
                            ' Any nonzero Selected value converts to True and checks the item.
                            If CInt(dvwRowTable.Item("Selected")) Then lviItem.Checked = True
                        End If
                    End If

                    'if it's a new lviItems (row),
                    'check if it's items, which exceeds building hours and change the item font with red color if it is
                    If blnExceedsBuildingHoursExists Then
                        ' A nonzero value marks the row and sets the flag exposed by the
                        ' ExceedsBuildingHours property.
                        If CInt(dvwRowTable.Item("ExceedsBuildingHours")) Then
                            lviItem.Font = ExceedsBuildingHoursFont
                            lviItem.ForeColor = ExceedsBuildingHoursColor
                            blnExceedsBuildingHours = True
                        End If
                    End If

                    ' Image rules run only on the first column, right after the item is created;
                    ' within a list type, later checks overwrite the image set by earlier ones.
                    If blnNavigator AndAlso intColumnCount = 0 Then  'Navigator Lists will only have one column
                        Select Case intListType
                            Case Constants.NavigatorListType.Building
                                ' Building lists rename headers 5 and 6 from TELLERASettings, so
                                ' the table must supply at least seven visible columns for this
                                ' list type.
                                Me.Columns(5).Text = TELLERASettings.BuildingTitleSingular
                                Me.Columns(6).Text = TELLERASettings.RoomTitleSingular
                                lviItem.ImageIndex = 0
                                ' For a building row the image starts at 0, then service orders,
                                ' the ChargeImminent status, a date before GetTodayOffSet and the
                                ' Deleted flag each overwrite it in that order, so Deleted wins.
                                If Not dvwRowTable.Item("ServiceOrders") = 0 Then
                                    lviItem.ImageIndex = 2
                                End If
                                If dvwRowTable.Item("StatusTypeID") = Constants.StatusType.ChargeImminent Then  ' Charge imminent
                                    lviItem.ImageIndex = 15
                                End If
                                If dvwRowTable.Item("Date") < GetTodayOffSet() Then
                                    lviItem.ForeColor = NavigatorDisabledTreeNodeColor
                                    If Not dvwRowTable.Item("ServiceOrders") = 0 Then
                                        lviItem.ImageIndex = 22
                                    Else
                                        lviItem.ImageIndex = 17
                                    End If
                                End If
                                If Not dvwRowTable.Item("Deleted") = 0 Then   'administratively deleted
                                    lviItem.ForeColor = NavigatorDisabledTreeNodeColor
                                    lviItem.ImageIndex = 4
                                End If
                                ' Missing room or status access greys the text without changing
                                ' the image.
                                If dvwRowTable.Item("RoomAccess") = 0 OrElse dvwRowTable.Item("StatusAccess") = 0 Then
                                    lviItem.ForeColor = NavigatorDisabledTreeNodeColor
                                End If
                            Case Constants.NavigatorListType.Room
                                lviItem.ImageIndex = 0
                                ' Room rows copy the navigator node's image only for the two node
                                ' images tested here.
                                If treNavigatorNode.ImageIndex = 15 Then
                                    lviItem.ImageIndex = 15
                                End If
                                If treNavigatorNode.ImageIndex = 17 Then
                                    lviItem.ForeColor = NavigatorDisabledTreeNodeColor
                                    lviItem.ImageIndex = 17
                                End If
                                If Not dvwRowTable.Item("Deleted") = 0 Then     'administratively deleted
                                    lviItem.ForeColor = NavigatorDisabledTreeNodeColor
                                    lviItem.ImageIndex = 4
                                End If
                                If dvwRowTable.Item("CategoryAccess") = 0 Then
                                    lviItem.ForeColor = NavigatorDisabledTreeNodeColor
                                End If
                            Case Constants.NavigatorListType.ServiceOrder
                                If Not dvwRowTable.Item("Deleted") = 0 Then     'administratively deleted
                                    lviItem.ForeColor = NavigatorDisabledTreeNodeColor
                                    lviItem.ImageIndex = 8
                                Else
                                    lviItem.ForeColor = treNavigatorNode.ForeColor
                                    lviItem.ImageIndex = 7
                                End If
                            Case Constants.NavigatorListType.Function
                                lviItem.ForeColor = treNavigatorNode.ForeColor
                                lviItem.ImageIndex = 9
                            Case Constants.NavigatorListType.Resource
                                lviItem.ForeColor = treNavigatorNode.ForeColor
                                lviItem.ImageIndex = 12
                            Case Constants.NavigatorListType.Inventory
                                lviItem.ForeColor = treNavigatorNode.ForeColor
                                lviItem.ImageIndex = 25
                                'Room Security Navigation Screen
                            Case Constants.NavigatorListType.RoomSecurity
                                ' For room-security rows Deleted takes precedence; otherwise the
                                ' Alert value chooses between two images, and both take the node's
                                ' color.
                                If dvwRowTable.Item("Deleted") <> 0 Then
                                    lviItem.ForeColor = NavigatorDisabledTreeNodeColor
                                    lviItem.ImageIndex = 20
                                Else
                                    If CBool(dvwRowTable.Item("Alert")) Then
                                        lviItem.ForeColor = treNavigatorNode.ForeColor
                                        lviItem.ImageIndex = 35
                                    Else
                                        lviItem.ForeColor = treNavigatorNode.ForeColor
                                        lviItem.ImageIndex = 11
                                    End If
                                End If
                            Case Constants.NavigatorListType.Notification
                                If dvwRowTable.Item("Deleted") = 0 Then
                                    lviItem.ForeColor = treNavigatorNode.ForeColor
                                    lviItem.ImageIndex = 10
                                Else
                                    lviItem.ForeColor = NavigatorDisabledTreeNodeColor
                                    lviItem.ImageIndex = 19
                                End If
                            Case Constants.NavigatorListType.ContactUs
                                If dvwRowTable.Item("Deleted") = 0 Then
                                    lviItem.ForeColor = treNavigatorNode.ForeColor
                                    lviItem.ImageIndex = 13
                                Else
                                    lviItem.ForeColor = NavigatorDisabledTreeNodeColor
                                    lviItem.ImageIndex = 21
                                End If
                            Case Constants.NavigatorListType.Event
                                lviItem.ForeColor = treNavigatorNode.ForeColor
                                lviItem.ImageIndex = 14
                            Case Constants.NavigatorListType.Contract
                                lviItem.ForeColor = treNavigatorNode.ForeColor
                                lviItem.ImageIndex = 24
                        End Select

                        'Highlights all business objects as disabled that have "greyed-out" user access or that are inactive
                        'The following block must come AFTER the "If blnNavigator" block above that works in association
                        'with the chr(160) icon file appended to the end of each image list; see OrderNavigator.vbLoadNavigator
                    ElseIf intColumnCount = ColumnsVisible - 1 AndAlso intListType = Constants.NavigatorListType.Building Then  'Only set each subitem forecolor once, on last loop
                        If lviItem.ForeColor.ToString = NavigatorDisabledTreeNodeColor.ToString Then
                            For i As Integer = 0 To ColumnsVisible - 1
                                lviItem.SubItems(i).ForeColor = lviItem.ForeColor
                            Next i
                        End If
                    End If

                    'this needs to appear after the "If blnNavigator Then" block above so that disabled font color will override color settings of navigator if statement
                    If blnGroupBrowse Then
                        ' Group status sets the first-column image when that column exists;
                        ' otherwise the image comes from GroupListType, and a type not listed
                        ' leaves the image unchanged.
                        If intColumnCount = 0 Then
                            If blnGroupStatusColumnExists Then
                                Select Case CType(dvwRowTable.Item("GroupStatusID"), Constants.GroupStatus)
                                    Case Constants.GroupStatus.ClosedFromAccepted
                                        lviItem.ImageIndex = 4
                                    Case Constants.GroupStatus.ClosedFromSelectedForPurge
                                        lviItem.ImageIndex = 3
                                    Case Else  'Constants.GroupStatus.Available
                                        lviItem.ImageIndex = 2
                                End Select
                            Else
                                Select Case intGroupBrowseListType
                                    Case Constants.GroupBrowseListType.AccountNumber
                                        lviItem.ImageIndex = 8
                                    Case Constants.GroupBrowseListType.AccountName
                                        lviItem.ImageIndex = 5
                                    Case Constants.GroupBrowseListType.EventName
                                        lviItem.ImageIndex = 9
                                    Case Constants.GroupBrowseListType.BookedBy
                                        lviItem.ImageIndex = 10
                                    Case Constants.GroupBrowseListType.ClosedBy
                                        lviItem.ImageIndex = 11
                                    Case Constants.GroupBrowseListType.Preference
                                        lviItem.ImageIndex = 12
                                    Case Constants.GroupBrowseListType.GroupID
                                        lviItem.ImageIndex = 0
                                End Select
                            End If
                        End If
                    End If

                    ' Advances the zero-based column index for the next table column.
                    intColumnCount += 1

                Next clmColumn 'Note: within the nested foor statement

                ' Builds one descriptive price string per row from the pricing columns, which must
                ' exist whenever the Price header was added.
                If blnPriceColumnExists Then

                    strDatePrice = Format(dvwRowTable.Item("UnitPrice"), Constants.TELLERACurrencyFormat)
                    strHalfDayPrice = Format(dvwRowTable.Item("HalfDayPrice"), Constants.TELLERACurrencyFormat)
                    strFullDayPrice = Format(dvwRowTable.Item("FullDayprice"), Constants.TELLERACurrencyFormat)

                    strMinimumCharge = Format(dvwRowTable.Item("MinimumCharge"), Constants.TELLERACurrencyFormat)
                    strMaxCharge = Format(dvwRowTable.Item("MaxCharge"), Constants.TELLERACurrencyFormat)
                    strFlatPrice = Format(dvwRowTable.Item("FlatAmount"), Constants.TELLERACurrencyFormat)
                    strDiscount = TrimPercent(Format(dvwRowTable.Item("DiscountPercent"), "p4"))

                    ' Zero amounts drop their optional phrases; for example, EventTimeRate with
                    ' FlatAmount and MaxCharge nonzero but MinimumCharge and DiscountPercent zero
                    ' gives "<flat> plus <unit> per Event hr., Max. <max>".
                    blnDiscount = dvwRowTable.Item("DiscountPercent") <> 0
                    blnFlatAmount = dvwRowTable.Item("FlatAmount") <> 0
                    blnMinimumCharge = dvwRowTable.Item("MinimumCharge") <> 0
                    blnMaxCharge = dvwRowTable.Item("MaxCharge") <> 0

                    ' The pricing method text from the row is mapped to a Constants.PricingMethod
                    ' value; a method not listed here leaves strPrice as it was for the previous
                    ' row.
                    Select Case GetPricingMethod(dvwRowTable.Item("PricingMethod").ToString)
                        Case Constants.PricingMethod.EventDayPartRate
                            strPrice = strHalfDayPrice & " Half Day, " & strFullDayPrice & " Full Day based on Event hours" & _
                                IIf(blnDiscount, " with " & strDiscount & " discount", String.Empty)
                        Case Constants.PricingMethod.ReservedDayPartRate
                            strPrice = strHalfDayPrice & " Half Day, " & strFullDayPrice & " Full Day based on Reserved hours" & _
                                IIf(blnDiscount, " with " & strDiscount & " discount", String.Empty)
                        Case Constants.PricingMethod.ServiceDayPartRate
                            strPrice = strHalfDayPrice & " Half Day, " & strFullDayPrice & " Full Day based on Service hours" & _
                                IIf(blnDiscount, " with " & strDiscount & " discount", String.Empty)
                        Case Constants.PricingMethod.EventTimeRate
                            strPrice = IIf(blnFlatAmount, strFlatPrice & " plus ", String.Empty) & strDatePrice & " per Event hr." & _
                                IIf(blnMinimumCharge, ", Min. " & strMinimumCharge, String.Empty) & _
                                IIf(blnMaxCharge, ", Max. " & strMaxCharge, String.Empty) & _
                                IIf(blnDiscount, " with " & strDiscount & " discount", String.Empty)
                        Case Constants.PricingMethod.ReservedTimeRate
                            strPrice = IIf(blnFlatAmount, strFlatPrice & " plus ", String.Empty) & strDatePrice & " per Reserved hr." & _
                                IIf(blnMinimumCharge, ", Min. " & strMinimumCharge, String.Empty) & _
                                IIf(blnMaxCharge, ", Max. " & strMaxCharge, String.Empty) & _
                                IIf(blnDiscount, " with " & strDiscount & " discount", String.Empty)
                        Case Constants.PricingMethod.ServiceTimeRate
                            strPrice = IIf(blnFlatAmount, strFlatPrice & " plus ", String.Empty) & strDatePrice & " per Service hr." & _
                                IIf(blnMinimumCharge, ", Min. " & strMinimumCharge, String.Empty) & _
                                IIf(blnMaxCharge, ", Max. " & strMaxCharge, String.Empty) & _
                                IIf(blnDiscount, " with " & strDiscount & " discount", String.Empty)
                        Case Constants.PricingMethod.HourlyRate
                            strPrice = strDatePrice & " per hr." & _
                                IIf(blnMinimumCharge, ", Min. " & strMinimumCharge, String.Empty) & _
                                IIf(blnMaxCharge, ", Max. " & strMaxCharge, String.Empty) & _
                                IIf(blnDiscount, " with " & strDiscount & " discount", String.Empty)
                        Case Constants.PricingMethod.PerUnitRate
                            strPrice = strDatePrice & IIf(blnDiscount, " with " & strDiscount & " discount.", String.Empty)
                    End Select

                    ' Inserts the price text as a subitem at the saved price index rather than
                    ' appending it after all the table columns.
                    lviItem.SubItems.Insert(intPriceColumnIndex, New System.Windows.Forms.ListViewItem.ListViewSubItem(lviItem, strPrice))

                End If

                lviItems(intRowCount) = lviItem
                ' Clearing the reference ensures the next row's column 0 builds a new item.
                lviItem = Nothing

                intRowCount += 1

            Next

            ' One AddRange for all rows keeps the list from redrawing per item; a nonzero row
            ' count converts to True.
            If intRowCount Then
                Me.Items.AddRange(lviItems)
            End If

            'Set the column widths
            SetColumnWidths()

            'Set the color columns
            SetColorColumns()

            dvwRowTable = Nothing
            clmColumn = Nothing
            clmListColumn = Nothing
            lviItem = Nothing

            Me.EndUpdate()
            blnUpdating = False

            ' A rebind empties the list, so the last selected position is scrolled back into view
            ' if it still exists; index 0 is already visible at the top.
            If Not intSelectedIndex = 0 Then
                If Me.Items.Count - 1 >= intSelectedIndex Then
                    Me.Items(intSelectedIndex).EnsureVisible()
                End If
            End If

        Catch ex As Exception
            ' Balances BeginUpdate only if it ran, so a failure before it does not unbalance the
            ' update count.
            If blnUpdating Then Me.EndUpdate()
            ErrorHandler(ex)

        End Try

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Keeps all format settings and removes only items, headers and sort state.
    ''' </summary>
    Public Overloads Sub Clear()
        Clear(False)
    End Sub

    ''' <summary>
    ''' Removes items and headers and drops the sorter; with True it also resets the visible count
    ''' and selected index, empties the date, weekday, time, percent, money, color, selected-color
    ''' and zero-width lists, and disposes the stored widths.
    ''' </summary>
    Public Overloads Sub Clear(ByVal blnResetColumnFormats As Boolean)

        ' Removing the headers here means the next BindData sees no columns and rebuilds them,
        ' even without blnSetColumns.
        MyBase.Clear()

        ' Dropping the sorter stops later item additions from being sorted by a stale column.
        Me.ListViewItemSorter = Nothing
        objSorter = Nothing

        lvwItemSelected = Nothing

        ' Lets the next auto-size tick size the new columns.
        blnAutoSized = False

        If blnResetColumnFormats Then

            intColumnsVisible = 1
            intSelectedIndex = 0

            If Not astrDateColumns Is Nothing Then
                astrDateColumns.Clear()
            End If

            If Not astrWeekdayColumns Is Nothing Then
                astrWeekdayColumns.Clear()
            End If

            If Not astrTimeColumns Is Nothing Then
                astrTimeColumns.Clear()
            End If

            If Not astrPercentColumns Is Nothing Then
                astrPercentColumns.Clear()
            End If

            If Not astrMoneyColumns Is Nothing Then
                astrMoneyColumns.Clear()
            End If

            If Not astrColorColumns Is Nothing Then
                astrColorColumns.Clear()
            End If

            If Not alvwColorSelectedItems Is Nothing Then
                alvwColorSelectedItems.Clear()
            End If

            If Not aintZeroWidthColumns Is Nothing Then
                aintZeroWidthColumns.Clear()
            End If

            If Not dvwColumnWidths Is Nothing Then
                dvwColumnWidths.Dispose()
                dvwColumnWidths = Nothing
            End If

            If Not dtbColumnWidths Is Nothing Then
                dtbColumnWidths.Dispose()
                dtbColumnWidths = Nothing
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns the zero-based position of the first header whose text matches exactly, with case
    ''' counted.
    ''' </summary>
    Public Function ColumnNumber(ByVal strColumn As String) As Integer

        Dim intColumn As Integer
        Dim hdrTemp As System.Windows.Forms.ColumnHeader

        For Each hdrTemp In Me.Columns
            If hdrTemp.Text = strColumn Then
                Return intColumn
            End If

            intColumn += 1
        Next

    End Function
    Public Sub SelectAll()
        SelectAll(True)
    End Sub

    ''' <summary>
    ''' In checkbox lists this checks every item instead of selecting it; focus is moved to the list
    ''' unless the caller passes False.
    ''' </summary>
    Public Sub SelectAll(ByVal blnFocusOnListView As Boolean)

        Dim lvwItem As System.Windows.Forms.ListViewItem

        For Each lvwItem In Items
            If Me.CheckBoxes Then
                lvwItem.Checked = True
            Else
                lvwItem.Selected = True
            End If
        Next lvwItem

        If blnFocusOnListView Then
            Me.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Either defers to timer-based auto-sizing or stretches the last column so all columns fill
    ''' the width less 4 pixels. Example: Width 300 with columns of 100 and 120 gives 300 - 220 - 4
    ''' = 76, so the last column becomes 196.
    ''' </summary>
    Private Sub SetColumnWidths()

        Dim intLoop As Integer
        Dim intStandardWidth As Integer

        Try

            ' Nothing to size until headers exist; VisibleChanged and BindData call this again
            ' later.
            If Me.Columns.Count = 0 Then
                Exit Sub
            End If

            If blnAutoSizeColumns Then
                AutoSizeColumns()
            Else

                For intLoop = 0 To Columns.Count - 1
                    intStandardWidth += MyBase.Columns(intLoop).Width
                Next

                With MyBase.Columns(MyBase.Columns.Count - 1)
                    .Width += ((Me.Width - intStandardWidth) - 4)
                End With

            End If

        Catch ex As FormatException
            Exit Sub

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Does a full pass over every color cell rather than only the focused row.
    ''' </summary>
    Public Overloads Sub SetColorColumns()
        SetColorColumns(False)
    End Sub
    ''' <summary>
    ''' Paints color cells from their ARGB text. Selected rows have that text saved and blanked so
    ''' only the selection highlight shows, and cells saved on the previous pass get their text and
    ''' colors back before every full pass.
    ''' </summary>
    Public Overloads Sub SetColorColumns(ByVal blnFocusedOnly As Boolean)

        'Color the background of the color column cells
        If astrColorColumns Is Nothing Then Exit Sub

        If astrColorColumns.Count = 0 Then Exit Sub

        Dim strColumn As String
        Dim lviItem As System.Windows.Forms.ListViewItem
        Dim stcColorItemSelected As stcColorListViewItem

        strColumn = Nothing

        ' Focused-only mode repaints just the first item that is focused but not selected, then
        ' returns without the full pass; if no item matches it falls through to the full pass.
        If blnFocusedOnly Then
            For Each lviItem In Items
                If lviItem.Focused And Not lviItem.Selected Then
                    lviItem.UseItemStyleForSubItems = False
                    For Each strColumn In astrColorColumns
                        If Not lviItem.SubItems(CInt(strColumn)).Text = String.Empty AndAlso _
                            IsNumeric(lviItem.SubItems(CInt(strColumn)).Text) Then
                            ' Clearing Focused on the item before recoloring is the step used here
                            ' and in the full pass below for every recolored unselected row.
                            lviItem.Focused = False
                            lviItem.SubItems(CInt(strColumn)).BackColor = Color.FromArgb(CInt(lviItem.SubItems(CInt(strColumn)).Text))
                            lviItem.SubItems(CInt(strColumn)).ForeColor = lviItem.SubItems(CInt(strColumn)).BackColor
                        End If
                    Next strColumn
                    Exit Sub
                End If
            Next lviItem
        End If

        If alvwColorSelectedItems Is Nothing Then
            alvwColorSelectedItems = New ArrayList
        End If

        ' Restores each cell blanked on the previous pass, since its row may no longer be
        ' selected; the full pass below blanks it again if the row is still selected.
        For Each stcColorItemSelected In alvwColorSelectedItems
            stcColorItemSelected.Item.SubItems(stcColorItemSelected.Column).Text = stcColorItemSelected.Text
            If Not stcColorItemSelected.Text = String.Empty AndAlso IsNumeric(stcColorItemSelected.Text) Then
                stcColorItemSelected.Item.SubItems(stcColorItemSelected.Column).BackColor = Color.FromArgb(CInt(stcColorItemSelected.Item.SubItems(stcColorItemSelected.Column).Text))
                stcColorItemSelected.Item.SubItems(stcColorItemSelected.Column).ForeColor = stcColorItemSelected.Item.SubItems(stcColorItemSelected.Column).BackColor
            End If
        Next stcColorItemSelected

        ' Saved entries are rebuilt from scratch below, so a cell is never restored twice.
        alvwColorSelectedItems.Clear()

        ' Every item is visited once for each color column; empty or non-numeric cells are left as
        ' they are.
        For Each strColumn In astrColorColumns
            For Each lviItem In Items
                lviItem.UseItemStyleForSubItems = False
                If Not lviItem.SubItems(CInt(strColumn)).Text = String.Empty AndAlso IsNumeric(lviItem.SubItems(CInt(strColumn)).Text) Then
                    If lviItem.Selected Then
                        ' Resets the structure so no field from the previous entry carries over
                        ' before the next entry is stored.
                        stcColorItemSelected = Nothing
                        stcColorItemSelected.Item = lviItem
                        stcColorItemSelected.Column = CInt(strColumn)
                        stcColorItemSelected.Text = lviItem.SubItems(CInt(strColumn)).Text
                        alvwColorSelectedItems.Add(stcColorItemSelected)
                        lviItem.SubItems(CInt(strColumn)).Text = String.Empty
                    Else
                        lviItem.Focused = False
                        lviItem.SubItems(CInt(strColumn)).BackColor = Color.FromArgb(CInt(lviItem.SubItems(CInt(strColumn)).Text))
                        lviItem.SubItems(CInt(strColumn)).ForeColor = lviItem.SubItems(CInt(strColumn)).BackColor
                    End If
                End If
            Next lviItem
        Next

    End Sub

    ''' <summary>
    ''' Records a width override for one column, kept as a single row per column in a small
    ''' DataTable; BindData uses it only when it next rebuilds headers. Calling it twice for column
    ''' 2 with 80 and then 120 leaves one row holding 120.
    ''' </summary>
    Public Sub SetColumnWidth(ByVal intColumn As Integer, ByVal intWidth As Integer)

        Try

            ' The table and its view are created together on first use and disposed together by
            ' Clear(True).
            If dtbColumnWidths Is Nothing Then
                dtbColumnWidths = New DataTable("Columns")
                dtbColumnWidths.Columns.Add("Column", Type.GetType("System.Int32"))
                dtbColumnWidths.Columns.Add("Width", Type.GetType("System.Int32"))
                dvwColumnWidths = New DataView
                dvwColumnWidths.Table = dtbColumnWidths
            End If

            ' Finds any existing row for this column; no row means insert, otherwise the width is
            ' overwritten in place.
            dvwColumnWidths.RowFilter = "Column = " & CStr(intColumn)

            If dvwColumnWidths.Count = 0 Then
                Dim drwColumn As DataRow = dtbColumnWidths.NewRow
                drwColumn.Item("Column") = intColumn
                drwColumn.Item("Width") = intWidth
                dtbColumnWidths.Rows.Add(drwColumn)
            Else
                dvwColumnWidths.Item(0).Item("Width") = intWidth
            End If

            ' Commits the edit so the table holds only current rows.
            dtbColumnWidths.AcceptChanges()

        Catch ex As Exception
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Repeats the last sort column with the order switched, as on a header click.
    ''' </summary>
    Public Sub SortColumn()
        SortColumn(True, intSortColumn)
    End Sub

    Public Sub SortColumn(ByVal blnSwitchSortOrder As Boolean)
        SortColumn(blnSwitchSortOrder, intSortColumn)
    End Sub

    ''' <summary>
    ''' Sorts by the given column through a ListViewSorter, choosing date-time comparison when the
    ''' column is in the date or time list, then repaints color cells because sorting moves the
    ''' items.
    ''' </summary>
    Public Sub SortColumn(ByVal blnSwitchSortOrder As Boolean, ByVal intColumn As Integer)

        ' Lists with non-clickable headers are never sorted here, whatever the caller asks.
        If Not Me.HeaderStyle = ColumnHeaderStyle.Clickable Then Exit Sub

        Me.BeginUpdate()

        blnSortColumn = True

        ' The sorter is created once and kept until Clear, so its order state persists across
        ' clicks and CheckSortOrder can switch it.
        If objSorter Is Nothing Then
            objSorter = New ListViewSorter()
            Me.ListViewItemSorter = objSorter
        End If

        intSortColumn = intColumn
        objSorter.SortColumn = intSortColumn
        objSorter.CheckSortOrder(blnSwitchSortOrder)

        ' The lists hold strings, so the index is compared as text; for example sorting column 2
        ' with DateColumns "2" turns on date-time comparison.
        If (astrDateColumns IsNot Nothing AndAlso astrDateColumns.Contains(intSortColumn.ToString)) OrElse _
            (astrTimeColumns IsNot Nothing AndAlso astrTimeColumns.Contains(intSortColumn.ToString)) Then
            objSorter.DateTimeColumn = True
        Else
            objSorter.DateTimeColumn = False
        End If

        Me.Sort()

        'Reset the color items in the newly sorted ListView
        SetColorColumns()

        blnSortColumn = False

        Me.EndUpdate()

    End Sub

    ''' <summary>
    ''' -9999 is an in-code marker meaning no column was given; it is replaced by ColumnsVisible.
    ''' </summary>
    Public Sub SelectItem(ByVal intID As Integer)
        SelectItem(intID, -9999)
    End Sub

    Public Sub SelectItem(ByVal intID As Integer, ByVal intColumn As Integer)
        SelectItem(intID.ToString, intColumn)
    End Sub

    ''' <summary>
    ''' Selects and scrolls to the first item whose subitem at intColumn has exactly the given text.
    ''' By default the column searched is the first one past the visible columns; for example, with
    ''' ColumnsVisible 2 and table columns Name, Code, ID, SelectItem(42) compares subitem 2 against
    ''' "42".
    ''' </summary>
    Public Sub SelectItem(ByVal strID As String, ByVal intColumn As Integer)

        Dim lviItem As System.Windows.Forms.ListViewItem

        Try

            If intColumn = -9999 Then
                intColumn = ColumnsVisible
            End If

            ' A column past the table's last column has no subitem, so the search is skipped;
            ' DataSource must be set, otherwise the failure goes to ErrorHandler.
            If intColumn > DataSource.Table.Columns.Count - 1 Then
                Exit Sub
            End If

            For Each lviItem In Me.Items

                ' Other items already selected stay selected.
                If lviItem.SubItems(intColumn).Text = strID Then
                    lviItem.Selected = True
                    lviItem.EnsureVisible()
                    Exit For  'Exit for once found
                End If

            Next

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Unchecks every checked item in checkbox lists, otherwise unselects every selected item.
    ''' </summary>
    Public Sub UnselectAll()

        Dim lviItem As System.Windows.Forms.ListViewItem
        Dim aobjItems As New ArrayList

        ' The items are copied first because unchecking or unselecting changes CheckedItems or
        ' SelectedItems while they are being enumerated.
        If Me.CheckBoxes Then
            For Each lviItem In Me.CheckedItems
                aobjItems.Add(lviItem)
            Next
        Else
            For Each lviItem In Me.SelectedItems
                aobjItems.Add(lviItem)
            Next
        End If

        For Each lviItem In aobjItems
            If Me.CheckBoxes Then
                lviItem.Checked = False
            Else
                lviItem.Selected = False
            End If
        Next

    End Sub

#End Region

End Class
