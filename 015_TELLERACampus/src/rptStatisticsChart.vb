' Builds a chart report from a DataView, treating its leading columns as category labels and the
' next columns as data series. The caller sets the write-only properties and ChartData, then runs
' the report. ReportStart reads those fields once to split the columns into labels and series and
' add a series per data column. It then adds one point per row to every series and applies titles,
' legend, flat projection and markers. The page footer handlers fill in the print date and the
' page count on each page. Any exception is passed to ErrorHandler, so a failing setup leaves the
' chart only partly configured.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports System.Drawing.Font
Imports System.Drawing.Printing
Public Class rptStatisticsChart
    Inherits DataDynamics.ActiveReports.ActiveReport
    ''' <summary>
    ''' Shown as the report title at ReportStart, so changing it afterwards has no effect on the
    ''' title label.
    ''' </summary>
    Dim strReportName As String = "Statistics Chart"
    ''' <summary>
    ''' Must be set through ChartData before the report starts, because ReportStart reads its Table
    ''' columns and rows without a null check.
    ''' </summary>
    Dim dvwChartData As DataView
    Dim strChartHeader As String
    Dim strChartFooter As String
    Dim strVerticalAxisTitle As String
    Dim strHorizontalAxisTitle As String
    Dim strLegendHeader As String
    Dim strLegendFooter As String
    ''' <summary>
    ''' These fields are used only inside ReportStart, so every setter must be called before the
    ''' report runs.
    ''' </summary>
    Dim intLegendAlignment As ChartLegendAlignment
    Dim intMarkerStyle As ChartMarkerStyle
    Dim intMarkerSize As ChartMarkerSize
    ''' <summary>
    ''' Applied to each series at ReportStart unless ChartType overrides it.
    ''' </summary>
    Dim intChartType As DataDynamics.ActiveReports.Chart.ChartType = DataDynamics.ActiveReports.Chart.ChartType.SplineArea
    Dim intFirstSeriesColorPalette As DataDynamics.ActiveReports.Chart.ColorPalette = DataDynamics.ActiveReports.Chart.ColorPalette.Standard
    Dim intOtherSeriesColorPalette As DataDynamics.ActiveReports.Chart.ColorPalette = DataDynamics.ActiveReports.Chart.ColorPalette.Standard

    Public Property ReportName() As String
        Get
            Return strReportName
        End Get
        Set(ByVal value As String)
            strReportName = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other setters, this writes straight to the report control instead of a field.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal strValue As String)
            txtReportComment.Value = strValue
        End Set
    End Property

    Public WriteOnly Property ChartHeader() As String
        Set(ByVal strValue As String)
            strChartHeader = strValue
        End Set
    End Property

    Public WriteOnly Property ChartFooter() As String
        Set(ByVal strValue As String)
            strChartFooter = strValue
        End Set
    End Property

    Public WriteOnly Property VerticalAxisTitle() As String
        Set(ByVal strValue As String)
            strVerticalAxisTitle = strValue
        End Set
    End Property

    Public WriteOnly Property HorizontalAxisTitle() As String
        Set(ByVal strValue As String)
            strHorizontalAxisTitle = strValue
        End Set
    End Property

    Public WriteOnly Property LegendHeader() As String
        Set(ByVal strValue As String)
            strLegendHeader = strValue
        End Set
    End Property

    Public WriteOnly Property LegendFooter() As String
        Set(ByVal strValue As String)
            strLegendFooter = strValue
        End Set
    End Property

    Public WriteOnly Property LegendAlignment() As ChartLegendAlignment
        Set(ByVal intValue As ChartLegendAlignment)
            intLegendAlignment = intValue
        End Set
    End Property

    Public WriteOnly Property MarkerStyle() As ChartMarkerStyle
        Set(ByVal intValue As ChartMarkerStyle)
            intMarkerStyle = intValue
        End Set
    End Property

    Public WriteOnly Property MarkerSize() As ChartMarkerSize
        Set(ByVal intValue As ChartMarkerSize)
            intMarkerSize = intValue
        End Set
    End Property

    Public WriteOnly Property ChartData() As DataView
        Set(ByVal dvwValue As DataView)
            dvwChartData = dvwValue
        End Set
    End Property

    Public WriteOnly Property ChartType() As DataDynamics.ActiveReports.Chart.ChartType
        Set(ByVal intValue As DataDynamics.ActiveReports.Chart.ChartType)
            intChartType = intValue
        End Set
    End Property

    Public WriteOnly Property FirstSeriesColorPalette() As DataDynamics.ActiveReports.Chart.ColorPalette
        Set(ByVal intValue As DataDynamics.ActiveReports.Chart.ColorPalette)
            intFirstSeriesColorPalette = intValue
        End Set
    End Property

    Public WriteOnly Property OtherSeriesColorPalette() As DataDynamics.ActiveReports.Chart.ColorPalette
        Set(ByVal intValue As DataDynamics.ActiveReports.Chart.ColorPalette)
            intOtherSeriesColorPalette = intValue
        End Set
    End Property


    ''' <summary>
    ''' Zero means every column after the first is a series. A positive count makes ReportStart take
    ''' exactly that many series and size the label columns from it.
    ''' </summary>
    Public Property TotalSeries As Integer = 0
    ''' <summary>
    ''' When True, the Y axis of each series' chart area is capped at 100.
    ''' </summary>
    Public Property Max100 As Boolean = False

#Region "Report Events"
    ''' <summary>
    ''' Runs on every page, so each page footer gets the date text.
    ''' </summary>
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            'Set date on every page
            Me.lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the footer text from the page number and page count text boxes on each page.
    ''' </summary>
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            'Set page number on every page
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Turns the settings and ChartData into chart series and points. It runs once before any
    ''' section is formatted.
    ''' </summary>
    Private Sub rptStatisticsChart_ReportStart(ByVal sender As System.Object, _
                        ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            Me.lblCompanyName.Text = TELLERASettings.CompanyName
            Me.lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
            Me.lblReportTitle.Text = strReportName

            ' The label columns hold the indexes of the columns joined into each point's category
            ' text. The data columns hold series indexes, and the value column for series i is i
            ' plus the label count.
            Dim lstLabelColumns As New List(Of Integer)
            Dim lstDataColumns As New List(Of Integer)
            Dim strTemp As String
            ' Starts as the last column index. After the branch below it holds the highest series
            ' index, so there are intColumnIndex + 1 series.
            Dim intColumnIndex As Integer = Me.dvwChartData.Table.Columns.Count - 1

            'Get the counts for everything
            strTemp = String.Empty
            ' With 4 columns and TotalSeries 0 this becomes 2, giving series 0 to 2 over columns 1
            ' to 3. A single column stays at 0 and becomes the only series.
            If Me.TotalSeries = 0 Then
                If intColumnIndex > 0 Then
                    intColumnIndex = intColumnIndex - 1
                End If
            Else
                ' With 6 columns and TotalSeries 2, series indexes are 0 and 1.
                intColumnIndex = Me.TotalSeries - 1
            End If

            For intDataColumn As Integer = 0 To intColumnIndex
                lstDataColumns.Add(intDataColumn)
            Next
            ' In the automatic case this yields label column 0 alone, or no label column when the
            ' table has only one column.
            If Me.TotalSeries = 0 Then
                For intLabelColumn As Integer = 0 To Me.dvwChartData.Table.Columns.Count - 1 - (intColumnIndex + 1)
                    lstLabelColumns.Add(intLabelColumn)
                Next
            Else
                ' With 6 columns and TotalSeries 2 the label columns are 0 to 2, the series read
                ' columns 3 and 4, and column 5 is not read.
                For intLabelColumn As Integer = 0 To Me.dvwChartData.Table.Columns.Count - 1 - (Me.TotalSeries + 1)
                    lstLabelColumns.Add(intLabelColumn)
                Next
            End If

            'Set the series name and color palette for the first series
            Me.chChart.Series(0).Name = Me.dvwChartData.Table.Columns(lstLabelColumns.Count).ColumnName
            ' The first series is taken from the chart layout rather than added. Its name comes
            ' from the first column after the labels.
            Me.chChart.Series(0).ColorPalette = intFirstSeriesColorPalette
            Me.chChart.Series(0).Legend = Me.chChart.Legends(0)
            Me.chChart.Series(0).LegendItemsMode = DataDynamics.ActiveReports.Chart.LegendMode.Categories
            ' The Y axis gets dotted major gridlines and the X axis gets solid ones, and the X
            ' labels are slanted to -45 degrees.
            Me.chChart.ChartAreas(0).Axes("AxisY").MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(), _
                New DataDynamics.ActiveReports.Chart.Graphics.Line(Color.Black, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.Dotted), 1, 5, True)
            Me.chChart.ChartAreas(0).Axes("AxisX").MajorTick = New DataDynamics.ActiveReports.Chart.Tick(New DataDynamics.ActiveReports.Chart.Graphics.Line(), _
                New DataDynamics.ActiveReports.Chart.Graphics.Line(Color.Black, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.Solid), 1, 5, True)
            Me.chChart.ChartAreas(0).WallXY.Visible = True
            Me.chChart.ChartAreas(0).Axes("AxisY").Visible = True
            Me.chChart.ChartAreas(0).Axes("AxisY").LabelsVisible = True
            Me.chChart.ChartAreas(0).Axes("AxisX").LabelFont.Angle = -45

            'If this chart has multiple series, add the other series
            If intColumnIndex > 0 Then
                ' Series 1 upward are created here in index order. This order keeps
                ' Series(intRptSeries) lined up with column labelCount + intRptSeries.
                For intRptSeries As Integer = 1 To intColumnIndex
                    Me.chChart.Series.Add(New DataDynamics.ActiveReports.Chart.Series)
                    Me.chChart.Series(intRptSeries).Name = Me.dvwChartData.Table.Columns(lstLabelColumns.Count + intRptSeries).ColumnName
                    Me.chChart.Series(intRptSeries).ColorPalette = intOtherSeriesColorPalette
                    Me.chChart.Series(intRptSeries).Legend = Me.chChart.Legends(0)
                    Me.chChart.Series(intRptSeries).LegendItemsMode = DataDynamics.ActiveReports.Chart.LegendMode.Categories
                Next
            End If
            'Set the titles
            If strChartHeader = String.Empty Then
                ' In VB an unset (Nothing) string equals String.Empty here, so a header that was
                ' never set also hides the title.
                Me.chChart.Titles(0).Visible = False
            Else
                Me.chChart.Titles(0).Text = strChartHeader
            End If
            If strChartFooter = String.Empty Then
                Me.chChart.Titles(1).Visible = False
            Else
                Me.chChart.Titles(1).Text = strChartFooter
            End If

            ' The axis titles are set through every series, although the series share one chart
            ' area.
            For intSeries As Integer = 0 To intColumnIndex
                'Add horizontal and vertical axis titles
                Me.chChart.Series(intSeries).AxisX.Title = strHorizontalAxisTitle
                Me.chChart.Series(intSeries).AxisY.Title = strVerticalAxisTitle
            Next

            'Create the data points
            For Each drvRow As DataRowView In Me.dvwChartData
                ' Reset for each row. Every label column value is appended with a trailing space
                ' and the result is trimmed. For example, "North" and "2020" give "North 2020".
                strTemp = String.Empty
                For Each intLabelColumnIndex As Integer In lstLabelColumns
                    strTemp = strTemp & (drvRow(intLabelColumnIndex) & " ")
                Next
                ' Each row adds one point to every series, so all series end up with the same
                ' number of points in row order.
                For Each intSeries As Integer In lstDataColumns
                    ' The cell value is passed as text to DoubleArray. The trimmed label serves as
                    ' the point's category name and its legend text.
                    Me.chChart.Series(intSeries).Points.Add(New DataDynamics.ActiveReports.Chart.DataPoint(strTemp.Trim, _
                        New DataDynamics.ActiveReports.Chart.DoubleArray(drvRow(intSeries + lstLabelColumns.Count).ToString), _
                        False, False, strTemp.Trim))
                Next
            Next
            ' Sets depth, rotation and projection offsets to zero so the chart draws flat.
            For intSeries As Integer = 0 To intColumnIndex
                Me.chChart.Series(intSeries).ChartArea.ZDepthRatio = 0.0F
                Me.chChart.Series(intSeries).ChartArea.Projection.HorizontalRotation = 0
                Me.chChart.Series(intSeries).ChartArea.Projection.VerticalRotation = 0
                Me.chChart.Series(intSeries).ChartArea.Projection.ProjectionDX = 0
                Me.chChart.Series(intSeries).ChartArea.Projection.ProjectionDY = 0

                If Me.Max100 Then
                    Me.chChart.Series(intSeries).ChartArea.Axes("AxisY").Max = 100
                End If
                'Set the chart type
                Me.chChart.Series(intSeries).Type = intChartType
                'Set the legend's header, footer, and alignment
                If strLegendHeader = String.Empty Then
                    ' An empty legend header hides the shared legend and detaches every series
                    ' from it, so a footer set on its own is never shown.
                    Me.chChart.Legends(0).Visible = False
                    Me.chChart.Series(intSeries).Legend = Nothing
                Else
                    ' Every series points to Legends(0), so each pass rewrites the same legend
                    ' with the same values.
                    Me.chChart.Series(intSeries).Legend.Header.Text = strLegendHeader
                    Me.chChart.Series(intSeries).Legend.Footer.Text = strLegendFooter
                    ' Right and Left also set GridLayout(1, 0), while Top and Bottom keep the
                    ' layout from the designer.
                    Select Case intLegendAlignment
                        Case ChartLegendAlignment.Right
                            Me.chChart.Series(intSeries).Legend.Alignment = DataDynamics.ActiveReports.Chart.Alignment.East
                            Me.chChart.Series(intSeries).Legend.GridLayout = New DataDynamics.ActiveReports.Chart.GridLayout(1, 0)
                        Case ChartLegendAlignment.Top
                            Me.chChart.Series(intSeries).Legend.Alignment = DataDynamics.ActiveReports.Chart.Alignment.North
                        Case ChartLegendAlignment.Bottom
                            Me.chChart.Series(intSeries).Legend.Alignment = DataDynamics.ActiveReports.Chart.Alignment.South
                        Case ChartLegendAlignment.Left
                            Me.chChart.Series(intSeries).Legend.Alignment = DataDynamics.ActiveReports.Chart.Alignment.West
                            Me.chChart.Series(intSeries).Legend.GridLayout = New DataDynamics.ActiveReports.Chart.GridLayout(1, 0)
                    End Select
                End If
                'Set the markers
                If intMarkerStyle <> ChartMarkerStyle.None Then
                    ' A new marker is built for each series, so series never share one marker
                    ' object. Each marker has a navy-to-black backdrop, a white outline and a
                    ' white "{Value}" label in Arial 8.
                    Dim objMarker As New DataDynamics.ActiveReports.Chart.Marker
                    objMarker.Backdrop = New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(DataDynamics.ActiveReports.Chart.Graphics.GradientType.ColorRange, Color.Navy, Color.Black)
                    objMarker.Line = New DataDynamics.ActiveReports.Chart.Graphics.Line(Color.White)
                    objMarker.Label = New DataDynamics.ActiveReports.Chart.LabelInfo(New DataDynamics.ActiveReports.Chart.Graphics.Line(Color.Transparent, 0, DataDynamics.ActiveReports.Chart.Graphics.LineStyle.Solid), _
                                    New DataDynamics.ActiveReports.Chart.Graphics.Backdrop(DataDynamics.ActiveReports.Chart.Graphics.BackdropStyle.ColorOnly, Color.White, Color.White, DataDynamics.ActiveReports.Chart.Graphics.GradientType.Horizontal, System.Drawing.Drawing2D.HatchStyle.DottedGrid, Nothing, DataDynamics.ActiveReports.Chart.Graphics.PicturePutStyle.Tiling), _
                                    New DataDynamics.ActiveReports.Chart.FontInfo(Color.White, New System.Drawing.Font("Arial", 8)), "{Value}", DataDynamics.ActiveReports.Chart.Alignment.Center)

                    ' Small, Medium and Large map to 24, 48 and 72. Any other value leaves the
                    ' marker's own default size.
                    Select Case intMarkerSize
                        Case ChartMarkerSize.Small
                            objMarker.Size = 24
                        Case ChartMarkerSize.Medium
                            objMarker.Size = 48
                        Case ChartMarkerSize.Large
                            objMarker.Size = 72
                    End Select

                    ' Square maps to the library's Box style. A style with no case here leaves the
                    ' marker's default style.
                    Select Case intMarkerStyle
                        Case ChartMarkerStyle.Arrow
                            objMarker.Style = DataDynamics.ActiveReports.Chart.MarkerStyle.Arrow
                        Case ChartMarkerStyle.Diamond
                            objMarker.Style = DataDynamics.ActiveReports.Chart.MarkerStyle.Diamond
                        Case ChartMarkerStyle.Square
                            objMarker.Style = DataDynamics.ActiveReports.Chart.MarkerStyle.Box
                        Case ChartMarkerStyle.sphere
                            objMarker.Style = DataDynamics.ActiveReports.Chart.MarkerStyle.Sphere
                        Case ChartMarkerStyle.Triangle
                            objMarker.Style = DataDynamics.ActiveReports.Chart.MarkerStyle.Triangle
                    End Select
                    ' Set only when a style other than None was chosen. Otherwise the series keeps
                    ' whatever marker it already had.
                    Me.chChart.Series(intSeries).Marker = objMarker
                End If
            Next


        Catch ex As Exception
            ' Setup stops at the failing step, and the report goes on with whatever series and
            ' settings were applied before it.
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
