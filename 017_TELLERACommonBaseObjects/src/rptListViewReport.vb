' Builds a printable ActiveReports report from the rows behind an on-screen grid, creating its
' columns at run time. Before the report runs, a caller sets the title and one source view: a
' DevExpress GridView, the custom DataGridView or the custom ListView. If more than one is set,
' the GridView takes priority, then the DataGridView, then the ListView. At ReportStart,
' SetListView measures the visible columns, builds the DataView sort from the view's sort state,
' and adds a header label and a bound detail textbox for each column. It then makes the sorted
' DataView the report's data source. For each detail record, Detail_Format reformats
' currency-tagged textboxes using hidden symbol fields, while the header and footer handlers fill
' in the company name, date and page count.
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables

Public Class rptListViewReport

#Region " Properties "

  ''' <summary>
  ''' Used as the report title; the getter reads back whatever the title label currently holds.
  ''' </summary>
  Public Property ReportName() As String
    Get
      Return lblTitle.Text
    End Get
    Set(ByVal Value As String)
      lblTitle.Text = Value
    End Set
  End Property
  ''' <summary>
  ''' The three source setters are read only by SetListView at ReportStart, so the chosen view must
  ''' be assigned before the report runs.
  ''' </summary>
  Public WriteOnly Property ListView() As TELLERA.Common.Controls.ListView
    Set(ByVal Value As TELLERA.Common.Controls.ListView)
      lvwReportData = Value
    End Set
  End Property

  Public WriteOnly Property DataGridView() As TELLERA.Common.Controls.DataGridView
    Set(ByVal Value As TELLERA.Common.Controls.DataGridView)
      dgvReportData = Value
    End Set
  End Property

  Public WriteOnly Property GridView() As DevExpress.XtraGrid.Views.Grid.GridView
    Set(ByVal Value As DevExpress.XtraGrid.Views.Grid.GridView)
      gvReportData = Value
    End Set
  End Property

  ''' <summary>
  ''' Only one of these three drives the layout: each branch in SetListView tests gvReportData
  ''' first, then dgvReportData, and otherwise falls back to lvwReportData.
  ''' </summary>
  Private lvwReportData As TELLERA.Common.Controls.ListView
  Private dgvReportData As TELLERA.Common.Controls.DataGridView
  Private gvReportData As DevExpress.XtraGrid.Views.Grid.GridView

  ''' <summary>
  ''' The text goes straight into the comment textbox's Value and prints as given.
  ''' </summary>
  Public WriteOnly Property ReportComment() As String
    Set(ByVal Value As String)
      txtReportComment.Value = Value
    End Set
  End Property

#End Region

#Region " Private Methods "

  Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

    Try
      lblCompanyName.Text = Globals.Variables.TELLERASettings.CompanyName

      ' SizeToFit grows the header to hold the column labels that SetListView placed 0.625 in from
      ' the top. Then 0.07 in of padding is added, and the header line is placed 0.0051 in above
      ' the new bottom edge so it runs under the labels.
      PageHeader.SizeToFit()
      PageHeader.Height = PageHeader.Height + 0.07
      linHeader.Top = PageHeader.Height - 0.0051
    Catch ex As Exception
      Globals.Functions.ErrorHandler(ex)
    End Try

  End Sub

  Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

    Try
      lblReportFooterDate.Text = Globals.Functions.GetReportFooterDate()
    Catch ex As Exception
      Globals.Functions.ErrorHandler(ex)
    End Try

  End Sub

  Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

    Try
      ' Builds text such as "Page 3 of 10" from the current text of the page-number and page-count
      ' textboxes.
      lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
    Catch ex As Exception
      Globals.Functions.ErrorHandler(ex)
    End Try

  End Sub

  Private Sub rptListViewReport_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
    ' The columns and the data source must exist before any band is formatted, so the whole
    ' dynamic layout is built once, here at report start.
    SetListView()
  End Sub

  ''' <summary>
  ''' Runs for each detail record. The symbol and the trailing flag come from the hidden txtSymbol
  ''' and txtTrailingSymbol boxes, which are bound to the record's Symbol and TrailingSymbol fields.
  ''' If those boxes don't exist, or either is empty for this record, the record keeps its default
  ''' formatting.
  ''' </summary>
  Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

    Try
      ' Find the corresponding currency textboxs
      Dim symbolTextBox As DataDynamics.ActiveReports.TextBox = GetCurrencyTextBox("Symbol")
      Dim trailingsymbolTextBox As DataDynamics.ActiveReports.TextBox = GetCurrencyTextBox("TrailingSymbol")

      ' Validate the textbox value
      If symbolTextBox Is Nothing OrElse trailingsymbolTextBox Is Nothing OrElse symbolTextBox.Text = String.Empty OrElse trailingsymbolTextBox.Text = String.Empty Then Exit Sub

      ' Search all controls in the Details band.
      For Each ctlA As DataDynamics.ActiveReports.ARControl In Me.Detail.Controls
        ' Find the TextBox control with the appropriate Tag property value.
        If TypeOf ctlA Is DataDynamics.ActiveReports.TextBox AndAlso ctlA.Tag = "Currency" Then
          Dim textBox As DataDynamics.ActiveReports.TextBox = CType(ctlA, DataDynamics.ActiveReports.TextBox)

          ' Assign currency format
          If Nz(textBox.Value, Nothing) IsNot Nothing Then
            ' The flag text goes through CBool, so it must read as a Boolean or a number, or the
            ' cast throws into the error handler. The formatted string replaces Text, overriding
            ' the "c2" OutputFormat set in SetListView.
            textBox.Text = Format(textBox.Value, CurrencyFormat(symbolTextBox.Text, CBool(trailingsymbolTextBox.Text)))
          End If
        End If
      Next

    Catch ex As Exception
      Globals.Functions.ErrorHandler(ex)
    End Try

  End Sub

  ''' <summary>
  ''' Makes two passes over the source's visible columns. The first only adds up their widths to
  ''' decide whether the natural layout fits. The second sets the sort and creates one header label
  ''' and one detail textbox per column, left to right with a 0.06 in gap. The DataTable's columns
  ''' serve only as an upper bound for the loops; each pass stops once the visible-column index
  ''' reaches the view's visible count.
  ''' </summary>
  Private Sub SetListView()
    Try
      Dim hiddenColumnCounter As Integer
      Dim intVisibleColumnsIndex As Integer
      Dim strFields As New List(Of Integer)
      Dim rows As DataView
      lblTELLERA.Text = DataAccessComponent.TELLERAProduct

      ' Needed to figure out exactly how wide the PDF page needed to be.
      Dim c As New Control
      ' A temporary control supplies a Graphics object only to read the screen DPI. Dividing pixel
      ' widths by it gives inches, so a 192 px column at 96 DPI becomes 2 in.
      Dim g As Drawing.Graphics = c.CreateGraphics
      Dim dpiY As Single = g.DpiY ' Returns a scaling factor for painting with GDI+
      g.Dispose()
      c.Dispose()
      ' Running left edge, in inches, of the next column; it starts at the same 0.06 in used as
      ' the gap between columns.
      Dim intLabelsToPage As Single = 0.06F

      Dim PDFPageWidth As Single ' Calculated page width in inches
      Dim IsPDFForced As Boolean = False

      ' Starts at the 0.06 in left margin and adds each column's width plus its gap. When the
      ' layout is forced, the variable is reused as the single width given to every column.
      PDFPageWidth = 0.06F

      '========================================================================
      'Find total number of visable columns and set visable column index location
      'on the report page.
      '========================================================================
      If gvReportData IsNot Nothing Then
        rows = CType(gvReportData.DataSource, DataView)

        ' The GridView's grouping is saved by column handle and then cleared, so grouped columns
        ' are laid out as ordinary columns and the report rows come out flat. The grouping is
        ' restored on the view at the end.
        If gvReportData.GroupedColumns.Count > 0 Then
          For I As Integer = 0 To gvReportData.GroupedColumns.Count - 1
            strFields.Add(gvReportData.GroupedColumns(I).ColumnHandle)
          Next
        End If
        ' Fit the data
        gvReportData.BestFitColumns()
        ' Remove any group by fields
        gvReportData.ClearGrouping()
      ElseIf dgvReportData IsNot Nothing Then
        If dgvReportData.Navigator = True Then
          ' With the navigator on, the grid's first column is not a data column. This offset of 1
          ' is added to or subtracted from the column indexes below, so that visible index 0 means
          ' the column after it.
          hiddenColumnCounter = 1
        End If
        rows = CType(dgvReportData.DataSource, DataView)

        ' Fit the data
        dgvReportData.AutoResizeColumns()
      Else
        rows = lvwReportData.DataSource

        ' Need to fit the data
        lvwReportData.AutoSizeColumns()
      End If

      For Each dataCol As DataColumn In rows.Table.Columns
        ' Check the visible index of the columns
        If gvReportData IsNot Nothing Then
          If intVisibleColumnsIndex = gvReportData.VisibleColumns.Count Then
            Exit For
          End If

          ' At 96 DPI, columns of 192 px and 96 px give 0.06 + (2 + 0.06) + (1 + 0.06) = 3.18 in.
          PDFPageWidth += gvReportData.VisibleColumns(intVisibleColumnsIndex).Width / dpiY + 0.06

        ElseIf dgvReportData IsNot Nothing Then
          If intVisibleColumnsIndex = (dgvReportData.ColumnsVisible - hiddenColumnCounter) Then
            Exit For
          End If

          PDFPageWidth += dgvReportData.Columns(intVisibleColumnsIndex + hiddenColumnCounter).Width / dpiY + 0.06

        Else
          If intVisibleColumnsIndex = lvwReportData.ColumnsVisible Then
            Exit For
          End If

          PDFPageWidth += lvwReportData.Columns(intVisibleColumnsIndex).Width / dpiY + 0.06
        End If

        intVisibleColumnsIndex += 1
      Next

      ' Beyond 10 in, the natural layout will not fit, so every column gets the same width
      ' instead: with 8 counted columns that is 10 / 8 - 0.06 = 1.19 in. Hidden and zero-width
      ' columns are removed from the count first, because they are given width 0 below.
      If PDFPageWidth > 10 Then
        If dgvReportData IsNot Nothing Then
          intVisibleColumnsIndex -= dgvReportData.HiddenColumns.Count
        End If
        If lvwReportData IsNot Nothing Then
          intVisibleColumnsIndex -= lvwReportData.ColumnsZeroWidth.Count
        End If

        PDFPageWidth = (10 / intVisibleColumnsIndex) - 0.06
        IsPDFForced = True
      End If

      ' The second pass restarts the index; from here each iteration handles one visible column.
      intVisibleColumnsIndex = 0
      For Each dataCol As DataColumn In rows.Table.Columns
        ' Check the visible index of the columns
        If gvReportData IsNot Nothing Then
          If intVisibleColumnsIndex = gvReportData.VisibleColumns.Count Then
            Exit For
          End If

          ' On the first visible column only, the grid's sort columns are joined in order into a
          ' DataView sort string, for example "[Name],[Amount] DESC". The brackets keep names with
          ' spaces valid. If the DataView already had a sort, these columns are appended after it.
          If gvReportData.SortedColumns.Count <> 0 Then
            If intVisibleColumnsIndex = 0 Then

              For Each sortedColumn As DevExpress.XtraGrid.Columns.GridColumn In gvReportData.SortedColumns
                If rows.Sort = String.Empty Then
                  If sortedColumn.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending Then
                    rows.Sort = "[" & sortedColumn.FieldName & "]"
                  Else
                    rows.Sort = "[" & sortedColumn.FieldName & "] DESC"
                  End If
                Else
                  If sortedColumn.SortOrder = DevExpress.Data.ColumnSortOrder.Ascending Then
                    rows.Sort &= ",[" & sortedColumn.FieldName & "]"
                  Else
                    rows.Sort &= ",[" & sortedColumn.FieldName & "] DESC"
                  End If
                End If
              Next
            End If
          End If
        ElseIf dgvReportData IsNot Nothing Then
          If intVisibleColumnsIndex = (dgvReportData.ColumnsVisible - hiddenColumnCounter) Then
            Exit For
          End If
          ' Only the DataGridView's single sorted column is used. An ascending sort on the first
          ' data column sorts by the first DataTable column, but only when no sort is set yet. Any
          ' other column, or a descending sort, replaces the sort and maps the grid index to a
          ' table column by removing the navigator offset: grid column 3 with the navigator on
          ' becomes table column 2.
          If dgvReportData.SortedColumn IsNot Nothing Then
            If intVisibleColumnsIndex = 0 Then
              If rows.Sort = String.Empty AndAlso dgvReportData.SortedColumn.Index - hiddenColumnCounter = 0 AndAlso dgvReportData.SortOrder <> SortOrder.Descending Then
                rows.Sort = "[" & dataCol.ColumnName & "]"
              ElseIf dgvReportData.SortedColumn.Index - hiddenColumnCounter <> 0 OrElse dgvReportData.SortOrder = SortOrder.Descending Then
                If dgvReportData.SortOrder = SortOrder.Descending Then
                  rows.Sort = "[" & rows.Table.Columns(dgvReportData.SortedColumn.Index - hiddenColumnCounter).ColumnName & "] DESC"
                Else
                  rows.Sort = "[" & rows.Table.Columns(dgvReportData.SortedColumn.Index - hiddenColumnCounter).ColumnName & "]"
                End If
              End If
            End If
          End If
        Else
          If intVisibleColumnsIndex = lvwReportData.ColumnsVisible Then
            Exit For
          End If

          ' The same rule applies to the ListView, whose SortedColumn is used directly as a
          ' DataTable column index. The ascending first-column case applies only when no sort is
          ' set; any other column, or a descending sort, replaces the sort outright.
          If rows.Sort = String.Empty AndAlso intVisibleColumnsIndex = 0 AndAlso lvwReportData.SortedColumn = 0 AndAlso lvwReportData.Sorting <> SortOrder.Descending Then
            rows.Sort = "[" & dataCol.ColumnName & "]"
          ElseIf lvwReportData.SortedColumn <> 0 OrElse lvwReportData.Sorting = SortOrder.Descending Then
            If lvwReportData.Sorting = SortOrder.Descending Then
              rows.Sort = "[" & rows.Table.Columns(lvwReportData.SortedColumn).ColumnName & "] DESC"
            Else
              rows.Sort = "[" & rows.Table.Columns(lvwReportData.SortedColumn).ColumnName & "]"
            End If
          End If
        End If

        ' Create the label textbox
        Dim txtColumnLabel As New DataDynamics.ActiveReports.TextBox
        ' Header labels sit 0.625 in down in the page header, each starting at the running left
        ' edge.
        txtColumnLabel.Top = 0.625F
        txtColumnLabel.Left = intLabelsToPage
        txtColumnLabel.Height = 0.188F
        txtColumnLabel.Font = New Drawing.Font("Arial", 8, FontStyle.Bold)

        ' Match the column names
        If gvReportData IsNot Nothing Then
          ' The label text comes from the column at this visible position. GridView labels show
          ' the field name and DataGridView labels show the header text; image columns are
          ' skipped.
          For Each gridCol As DevExpress.XtraGrid.Columns.GridColumn In CType(gvReportData, DevExpress.XtraGrid.Views.Base.ColumnView).Columns
            If gridCol.VisibleIndex = intVisibleColumnsIndex Then
              txtColumnLabel.Text = gridCol.FieldName
              Exit For
            End If
          Next
        ElseIf dgvReportData IsNot Nothing Then
          For Each dataGridCol As DataGridViewColumn In dgvReportData.Columns
            If Not TypeOf dataGridCol Is DataGridViewImageColumn AndAlso dataGridCol.DisplayIndex - hiddenColumnCounter = intVisibleColumnsIndex Then
              txtColumnLabel.Text = dataGridCol.HeaderText
              Exit For
            End If
          Next
        Else
          txtColumnLabel.Text = lvwReportData.Columns(intVisibleColumnsIndex).Text
        End If

        ' Validate the textbox values
        If txtColumnLabel.Text = String.Empty OrElse ((dgvReportData IsNot Nothing AndAlso dgvReportData.HiddenColumns.Contains(intVisibleColumnsIndex)) OrElse (lvwReportData IsNot Nothing AndAlso lvwReportData.ColumnsZeroWidth.Contains(intVisibleColumnsIndex))) Then
          txtColumnLabel.Width = 0
        Else
          ' Otherwise the width is either the forced uniform width or the source column's own
          ' pixel width converted to inches.
          If IsPDFForced = True Then
            txtColumnLabel.Width = PDFPageWidth
          Else
            If gvReportData IsNot Nothing Then
              For Each gridCol As DevExpress.XtraGrid.Columns.GridColumn In CType(gvReportData, DevExpress.XtraGrid.Views.Base.ColumnView).Columns
                If gridCol.VisibleIndex = intVisibleColumnsIndex Then
                  txtColumnLabel.Width = gridCol.Width / dpiY
                End If
              Next
            ElseIf dgvReportData IsNot Nothing Then
              For Each dataGridCol As DataGridViewColumn In dgvReportData.Columns
                If Not TypeOf dataGridCol Is DataGridViewImageColumn AndAlso dataGridCol.DisplayIndex - hiddenColumnCounter = intVisibleColumnsIndex Then
                  txtColumnLabel.Width = dataGridCol.Width / dpiY
                  Exit For
                End If
              Next
            Else
              txtColumnLabel.Width = lvwReportData.Columns(intVisibleColumnsIndex).Width / dpiY
            End If
          End If
        End If

        PageHeader.Controls.Add(txtColumnLabel)

        ' Create a textbox for the datafield
        Dim txtColumnData As New DataDynamics.ActiveReports.TextBox
        ' Each data textbox sits at the top of the Detail band under its label, with the same left
        ' edge and width, so values line up with their headings.
        txtColumnData.Top = 0F
        txtColumnData.Left = txtColumnLabel.Left
        txtColumnData.Height = 0.166F
        txtColumnData.Font = New Drawing.Font("Arial", 8)

        ' Each GridView or DataGridView column's textbox is bound by field name or column name, so
        ' each record fills it.
        If gvReportData IsNot Nothing Then
          For Each gridCol As DevExpress.XtraGrid.Columns.GridColumn In gvReportData.Columns
            If gridCol.VisibleIndex = intVisibleColumnsIndex Then
              txtColumnData.DataField = gridCol.FieldName
            End If
          Next
        ElseIf dgvReportData IsNot Nothing Then
          For Each dataGridCol As DataGridViewColumn In dgvReportData.Columns
            If Not TypeOf dataGridCol Is DataGridViewImageColumn AndAlso dataGridCol.DisplayIndex - hiddenColumnCounter = intVisibleColumnsIndex Then
              txtColumnData.DataField = dataGridCol.Name
              Exit For
            End If
          Next
        End If

        txtColumnData.Width = txtColumnLabel.Width

        ' Assign formats to the data
        If gvReportData IsNot Nothing Then
          ' The GridView format is read from the column at the same collection position when that
          ' column also has this visible index; otherwise it comes from whichever column has this
          ' visible index. In the first case, a "c2" format tags the textbox as currency and makes
          ' sure the hidden Symbol and TrailingSymbol textboxes exist for Detail_Format.
          If intVisibleColumnsIndex = (CType(gvReportData, DevExpress.XtraGrid.Views.Base.ColumnView)).Columns(intVisibleColumnsIndex).VisibleIndex Then
            If (CType(gvReportData, DevExpress.XtraGrid.Views.Base.ColumnView)).Columns(intVisibleColumnsIndex).DisplayFormat.FormatString <> String.Empty Then
              txtColumnData.OutputFormat = (CType(gvReportData, DevExpress.XtraGrid.Views.Base.ColumnView)).Columns(intVisibleColumnsIndex).DisplayFormat.FormatString
              If txtColumnData.OutputFormat = "c2" Then
                txtColumnData.Tag = "Currency"
                AddCurrencyTextBox("Symbol")
                AddCurrencyTextBox("TrailingSymbol")
              End If
            End If
          Else
            For Each gridCol As DevExpress.XtraGrid.Columns.GridColumn In (CType(gvReportData, DevExpress.XtraGrid.Views.Base.ColumnView)).Columns
              If gridCol.VisibleIndex = intVisibleColumnsIndex AndAlso gridCol.DisplayFormat.FormatString <> String.Empty Then
                txtColumnData.OutputFormat = gridCol.DisplayFormat.FormatString
              End If
            Next
          End If
        ElseIf dgvReportData IsNot Nothing Then
          ' The DataGridView's type lists are keyed by column index, so the code finds the column
          ' at this display position and adds the navigator offset. The index stays 0 if no column
          ' matches.
          Dim intColumnIndex As Integer
          For Each dataGridCol As DataGridViewColumn In dgvReportData.Columns
            If dataGridCol.DisplayIndex = intVisibleColumnsIndex Then
              intColumnIndex = dataGridCol.Index + hiddenColumnCounter
              Exit For
            End If
          Next

          ' These checks run in order and a later match overwrites an earlier one; a money column
          ' titled "Year Total" ends up with "yyyy". Date Added, Date Changed and check-in or
          ' check-out columns get the user's short date-time format; other date columns get the
          ' grid's date format.
          If dgvReportData.DateColumns.Contains(intColumnIndex) Then
            If dgvReportData.Columns(intColumnIndex).HeaderText.Contains("Date Added") OrElse dgvReportData.Columns(intColumnIndex).HeaderText.Contains("Date Changed") OrElse dgvReportData.Columns(intColumnIndex).HeaderText.Contains("Check In Time") OrElse dgvReportData.Columns(intColumnIndex).HeaderText.Contains("Check Out Time") Then
              txtColumnData.OutputFormat = TELLERAUser.FormatDateTimeShort
            Else
              txtColumnData.OutputFormat = dgvReportData.DateFormat
            End If
          End If

          If dgvReportData.DecimalColumns.Contains(intColumnIndex) Then
            ' With DecimalPlaces of 2 this gives "f2", and the percent check below gives "p2".
            txtColumnData.OutputFormat = "f" & dgvReportData.DecimalPlaces
          End If

          If dgvReportData.MoneyColumns.Contains(intColumnIndex) Then
            ' In single-currency mode, money uses the configured symbol and trailing flag.
            ' Otherwise "n2" shows two decimals with group separators and no symbol.
            If TELLERASettings.SingleCurrency = True Then
              txtColumnData.OutputFormat = CurrencyFormat(TELLERASettings.CurrencySymbol, CBool(TELLERASettings.CurrencyTrailingSymbol))
            Else
              txtColumnData.OutputFormat = "n2"
            End If
          End If

          If dgvReportData.PercentColumns.Contains(intColumnIndex) Then
            txtColumnData.OutputFormat = "p" & dgvReportData.DecimalPlaces
          End If

          If dgvReportData.TimeColumns.Contains(intColumnIndex) Then
            txtColumnData.OutputFormat = dgvReportData.TimeFormat
          End If

          If dgvReportData.Columns(intColumnIndex).HeaderText.Trim.StartsWith("Booking Day Of The Week") OrElse dgvReportData.Columns(intColumnIndex).HeaderText.Trim.StartsWith("Weekday") Then
            txtColumnData.OutputFormat = "dddd"
          End If

          If dgvReportData.Columns(intColumnIndex).HeaderText.Trim.StartsWith("Month") Then
            txtColumnData.OutputFormat = "MMMM"
          End If

          If dgvReportData.Columns(intColumnIndex).HeaderText.Trim.StartsWith("Year") Then
            txtColumnData.OutputFormat = "yyyy"
          End If
        Else
          ' The ListView keeps its column-type lists as strings, so the visible index is converted
          ' to text for each lookup. The same overwrite order applies as for the DataGridView.
          If lvwReportData.ColumnsDates.Contains(intVisibleColumnsIndex.ToString) Then
            If lvwReportData.Columns(intVisibleColumnsIndex).Text.Contains("Date Added") OrElse lvwReportData.Columns(intVisibleColumnsIndex).Text.Contains("Date Changed") Then
              txtColumnData.OutputFormat = TELLERAUser.FormatDateTimeShort
            Else
              txtColumnData.OutputFormat = lvwReportData.DateFormat
            End If
          End If
          If lvwReportData.ColumnsDecimals.Contains(intVisibleColumnsIndex.ToString) Then
            txtColumnData.OutputFormat = "f" & lvwReportData.DecimalPlaces
          End If

          If lvwReportData.ColumnsMoney.Contains(intVisibleColumnsIndex.ToString) Then
            If TELLERASettings.SingleCurrency = True Then
              txtColumnData.OutputFormat = CurrencyFormat(TELLERASettings.CurrencySymbol, CBool(TELLERASettings.CurrencyTrailingSymbol))
            Else
              txtColumnData.OutputFormat = "n2"
            End If
          End If

          If lvwReportData.ColumnsPercentages.Contains(intVisibleColumnsIndex.ToString) Then
            txtColumnData.OutputFormat = "p" & lvwReportData.DecimalPlaces
          End If

          If lvwReportData.ColumnsTimes.Contains(intVisibleColumnsIndex.ToString) Then
            txtColumnData.OutputFormat = lvwReportData.TimeFormat
          End If

          If lvwReportData.Columns(intVisibleColumnsIndex).Text.Trim.StartsWith("Booking Day Of The Week") OrElse lvwReportData.Columns(intVisibleColumnsIndex).Text.Trim.StartsWith("Weekday") Then
            txtColumnData.OutputFormat = "dddd"
          End If

          If lvwReportData.Columns(intVisibleColumnsIndex).Text.Trim.StartsWith("Month") Then
            txtColumnData.OutputFormat = "MMMM"
          End If

          If lvwReportData.Columns(intVisibleColumnsIndex).Text.Trim.StartsWith("Year") Then
            txtColumnData.OutputFormat = "yyyy"
          End If
        End If

        Detail.Controls.Add(txtColumnData)

        ' The next column starts after this one plus the 0.06 in gap; a 1.19 in column starting at
        ' 0.06 puts the next one at 1.31.
        intLabelsToPage += txtColumnLabel.Width + 0.06
        intVisibleColumnsIndex += 1
      Next

      ' Bring the header line to the front
      linHeader.BringToFront()

      ' Assign our datasource back
      Me.DataSource = rows

      ' Assign our groups to the grid
      If strFields.Count > 0 Then
        ' The grouping cleared at the start is reapplied to the source GridView from the saved
        ' column handles, in their original order.
        For Each intField As Integer In strFields
          gvReportData.Columns(intField).Group()
        Next
      End If
    Catch ex As Exception
      ' Any failure while building the layout goes to the shared error handler instead of
      ' propagating out of ReportStart.
      Globals.Functions.ErrorHandler(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Searches the Detail band for a textbox named "txt" plus the field, such as "txtSymbol". It
  ''' returns Nothing when there is none, and Detail_Format then leaves every record unchanged.
  ''' </summary>
  Private Function GetCurrencyTextBox(ByVal strField As String) As DataDynamics.ActiveReports.TextBox
    For Each ctlA As DataDynamics.ActiveReports.ARControl In Me.Detail.Controls
      If TypeOf ctlA Is DataDynamics.ActiveReports.TextBox AndAlso ctlA.Name = "txt" & strField Then
        ' We found the text box.
        Return CType(ctlA, DataDynamics.ActiveReports.TextBox)
      End If
    Next

    Return Nothing
  End Function

  ''' <summary>
  ''' Adds at most one hidden textbox per field, so several "c2" columns share one txtSymbol and one
  ''' txtTrailingSymbol. Binding its DataField to the source field of the same name gives
  ''' Detail_Format each record's value.
  ''' </summary>
  Private Sub AddCurrencyTextBox(ByVal strField As String)
    If GetCurrencyTextBox(strField) Is Nothing Then
      Dim t As New DataDynamics.ActiveReports.TextBox

      t.DataField = strField
      t.Visible = False
      t.Name = "txt" & strField

      Me.Detail.Controls.Add(t)
    End If
  End Sub

#End Region

End Class
