''' <summary>
''' The time block violation totals: a chart of the violations of each academic unit, with the
''' totals of each kind of violation listed under the legend.
''' </summary>
Public Class rptTimeBlockViolationsChart
    Inherits rptStatisticsChart

    Public Sub New()
        MyBase.New()
        ReportName = "Time Block Violation Totals"
        HorizontalAxisTitle = Common.Globals.Variables.TELLERASettings.AcademicUnitTitlePlural
        VerticalAxisTitle = "Violations"
        LegendHeader = "Legend"
        LegendFooter = String.Empty
        MarkerStyle = Common.Constants.ChartMarkerStyle.Circle
        MarkerSize = Common.Constants.ChartMarkerSize.Default
    End Sub

    ''' <summary>
    ''' One row per academic unit (UnitDescription, Violations), charted as they come.
    ''' </summary>
    Public WriteOnly Property AcademicUnitViolations() As DataView
        Set(ByVal Value As DataView)
            Dim dtb As New DataTable("Data")
            dtb.Columns.Add("UnitDescription", GetType(String))
            dtb.Columns.Add("Violations", GetType(Integer))
            For Each drv As DataRowView In Value
                dtb.Rows.Add(drv("UnitDescription"), drv("Violations"))
            Next
            ChartData = New DataView(dtb)
        End Set
    End Property

    ''' <summary>
    ''' The totals, one row per kind of violation: its name in the first column and its Counts.
    ''' </summary>
    Public WriteOnly Property TotalViolations() As DataView
        Set(ByVal Value As DataView)
            Dim strTotals As String = String.Empty
            For Each drv As DataRowView In Value
                Dim strName As String = If(Value.Table.Columns(0).ColumnName = "Counts", String.Empty, CStr(drv(0)) & ": ")
                strTotals &= strName & CStr(drv("Counts")) & vbCrLf
            Next
            LegendFooter = strTotals.TrimEnd()
        End Set
    End Property

End Class
