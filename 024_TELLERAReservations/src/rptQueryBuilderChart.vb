' The caller sets ReportName, ReportComment and either ChartGridView or ChartDataGridView, and
' optionally BrowseFilter, before running the report. The ReportStart handler then does all the
' work. It reads the grid's visible columns into three parallel lists of captions, numeric flags
' and row value arrays. It then turns each numeric column into a series whose points are labelled
' by the row's non-numeric values. SourceTable and IsNumericType only decide which columns count
' as numeric, and the empty Detail section leaves the header chart and a dated footer as the
' output.
Imports DataDynamics.ActiveReports

''' <summary>
''' Charts the rows of a browse or dashboard query's grid: each row is one point, labelled by the
''' row's text columns, and each numeric column is one series. The chart is built once, in the
''' report header, from the grid as it stands (its filter and order).
''' </summary>
Public Class rptQueryBuilderChart
    Inherits ActiveReport

    Private strReportName As String = "Query Chart"
    Private gvChartGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private dgvChartDataGridView As System.Windows.Forms.DataGridView
    Private objBrowseFilter As BrowseFilter

    Private WithEvents rhChart As New ReportHeader
    Private WithEvents PageFooter As New PageFooter
    Private lblReportTitle As New Label
    Private txtReportComment As New TextBox
    Private chChart As New ChartControl
    Private lblReportFooterDate As New Label

    ''' <summary>
    ''' Lays out the header in inches: the title, the comment below it and a 5-inch chart from 0.6
    ''' in down, all 7.5 in wide; the Detail section is empty, so the chart prints once.
    ''' </summary>
    Public Sub New()
        lblReportTitle.Top = 0 : lblReportTitle.Width = 7.5F : lblReportTitle.Height = 0.3F
        txtReportComment.Top = 0.3F : txtReportComment.Width = 7.5F : txtReportComment.Height = 0.2F
        chChart.Top = 0.6F : chChart.Width = 7.5F : chChart.Height = 5.0F
        rhChart.Controls.Add(lblReportTitle)
        rhChart.Controls.Add(txtReportComment)
        rhChart.Controls.Add(chChart)
        lblReportFooterDate.Width = 3.0F : lblReportFooterDate.Height = 0.2F
        PageFooter.Controls.Add(lblReportFooterDate)
        Me.Sections.Add(rhChart)
        Me.Sections.Add(New Detail)
        Me.Sections.Add(PageFooter)
    End Sub

    Public Property ReportName() As String
        Get
            Return strReportName
        End Get
        Set(ByVal value As String)
            strReportName = value
        End Set
    End Property

    Public WriteOnly Property ReportComment() As String
        Set(ByVal value As String)
            txtReportComment.Value = value
        End Set
    End Property

    Public WriteOnly Property ChartGridView() As DevExpress.XtraGrid.Views.Grid.GridView
        Set(ByVal value As DevExpress.XtraGrid.Views.Grid.GridView)
            gvChartGridView = value
        End Set
    End Property

    Public WriteOnly Property ChartDataGridView() As System.Windows.Forms.DataGridView
        Set(ByVal value As System.Windows.Forms.DataGridView)
            dgvChartDataGridView = value
        End Set
    End Property

    Public WriteOnly Property BrowseFilter() As BrowseFilter
        Set(ByVal value As BrowseFilter)
            objBrowseFilter = value
        End Set
    End Property

    Private Sub rptQueryBuilderChart_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' Because strReportName starts as "Query Chart", the BrowseFilter description is used
            ' only when the caller has set ReportName to Nothing or an empty string.
            If String.IsNullOrEmpty(strReportName) AndAlso objBrowseFilter IsNot Nothing Then strReportName = objBrowseFilter.Description
            lblReportTitle.Text = strReportName
            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate()

            ' Captions and types of the shown columns, and the rows as the grid shows them.
            Dim lstCaptions As New List(Of String)
            Dim lstNumeric As New List(Of Boolean)
            Dim lstRows As New List(Of Object())
            ' When both grids are set, the DevExpress grid wins; with neither, the lists stay
            ' empty and the chart gets no series.
            If gvChartGridView IsNot Nothing Then
                Dim tbl As DataTable = SourceTable(gvChartGridView.DataSource)
                Dim cols As New List(Of DevExpress.XtraGrid.Columns.GridColumn)
                For Each col As DevExpress.XtraGrid.Columns.GridColumn In gvChartGridView.VisibleColumns
                    cols.Add(col)
                    lstCaptions.Add(If(String.IsNullOrEmpty(col.Caption), col.FieldName, col.Caption))
                    ' A column is numeric only if the grid's DataSource is a DataView or DataTable
                    ' with a column of that FieldName and a numeric type; unbound columns and any
                    ' other source count as label text.
                    lstNumeric.Add(tbl IsNot Nothing AndAlso tbl.Columns.Contains(col.FieldName) AndAlso IsNumericType(tbl.Columns(col.FieldName).DataType))
                Next
                ' Row handles 0 to RowCount-1 give the rows in the grid's current filtered and
                ' sorted order, and each array follows VisibleColumns, matching lstCaptions and
                ' lstNumeric by index.
                For intRow As Integer = 0 To gvChartGridView.RowCount - 1
                    Dim values(cols.Count - 1) As Object
                    For intCol As Integer = 0 To cols.Count - 1
                        values(intCol) = gvChartGridView.GetRowCellValue(intRow, cols(intCol))
                    Next
                    lstRows.Add(values)
                Next
            ElseIf dgvChartDataGridView IsNot Nothing Then
                Dim cols As New List(Of System.Windows.Forms.DataGridViewColumn)
                For Each col As System.Windows.Forms.DataGridViewColumn In dgvChartDataGridView.Columns
                    If col.Visible Then
                        cols.Add(col)
                        lstCaptions.Add(col.HeaderText)
                        lstNumeric.Add(col.ValueType IsNot Nothing AndAlso IsNumericType(col.ValueType))
                    End If
                Next
                For Each dgr As System.Windows.Forms.DataGridViewRow In dgvChartDataGridView.Rows
                    ' Skips the blank placeholder row a DataGridView shows for entering a new row.
                    If dgr.IsNewRow Then Continue For
                    Dim values(cols.Count - 1) As Object
                    For intCol As Integer = 0 To cols.Count - 1
                        values(intCol) = dgr.Cells(cols(intCol).Index).Value
                    Next
                    lstRows.Add(values)
                Next
            End If

            ' For example, columns Building, Room, Count, Hours and a row North, Hall A, 12, 3.5
            ' give two series, Count and Hours, each with a point labelled "North Hall A", valued
            ' 12 and 3.5.
            chChart.Series.Clear()
            For intCol As Integer = 0 To lstCaptions.Count - 1
                If Not lstNumeric(intCol) Then Continue For
                Dim ser As New DataDynamics.ActiveReports.Chart.Series
                ser.Name = lstCaptions(intCol)
                For Each values As Object() In lstRows
                    Dim lstLabel As New List(Of String)
                    For intLabel As Integer = 0 To lstCaptions.Count - 1
                        ' Joins, in column order and with single spaces, every non-numeric value
                        ' that is neither Nothing nor null; a row with no such value gets an empty
                        ' label.
                        If Not lstNumeric(intLabel) AndAlso Not Common.Globals.Functions.IsNull(values(intLabel)) AndAlso values(intLabel) IsNot Nothing Then lstLabel.Add(values(intLabel).ToString)
                    Next
                    Dim dblValue As Double = 0
                    ' Nothing or null numeric cells plot as 0 rather than being skipped, so each
                    ' series keeps one point per row.
                    If values(intCol) IsNot Nothing AndAlso Not Common.Globals.Functions.IsNull(values(intCol)) Then dblValue = CDbl(values(intCol))
                    ser.Points.Add(New DataDynamics.ActiveReports.Chart.DataPoint(String.Join(" ", lstLabel), _
                        New DataDynamics.ActiveReports.Chart.DoubleArray(dblValue.ToString()), False, True, String.Empty))
                Next
                chChart.Series.Add(ser)
            Next
        Catch ex As Exception
            ' A failure stops the build there; series already added stay in the chart and the
            ' report still runs.
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Shared Function SourceTable(ByVal objSource As Object) As DataTable
        If TypeOf objSource Is DataView Then Return CType(objSource, DataView).Table
        If TypeOf objSource Is DataTable Then Return CType(objSource, DataTable)
        Return Nothing
    End Function

    Private Shared Function IsNumericType(ByVal typ As Type) As Boolean
        Select Case Type.GetTypeCode(typ)
            ' Only these seven type codes count as numeric; SByte, the unsigned integers and every
            ' other code return False.
            Case TypeCode.Byte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.Decimal, TypeCode.Double, TypeCode.Single
                Return True
            Case Else
                Return False
        End Select
    End Function

End Class
