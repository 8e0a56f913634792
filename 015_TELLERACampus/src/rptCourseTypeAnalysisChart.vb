''' <summary>
''' The chart page that follows the course type analysis: the sections of each course type, drawn
''' from the same rows as the detail report (Description and Courses).
''' </summary>
Public Class rptCourseTypeAnalysisChart
    Inherits rptStatisticsChart

    Public Sub New()
        MyBase.New()
        ReportName = "Course Type Analysis"
        HorizontalAxisTitle = "Course Types"
        VerticalAxisTitle = "Sections"
        LegendHeader = String.Empty
        LegendFooter = String.Empty
        MarkerStyle = Common.Constants.ChartMarkerStyle.Circle
        MarkerSize = Common.Constants.ChartMarkerSize.Small
    End Sub

    ''' <summary>
    ''' The detail report's rows; the chart plots one point per course type.
    ''' </summary>
    Public Shadows Property DataSource() As Object
        Get
            Return MyBase.DataSource
        End Get
        Set(ByVal Value As Object)
            Dim dtb As New DataTable("Data")
            dtb.Columns.Add("Description", GetType(String))
            dtb.Columns.Add("Sections", GetType(Integer))
            For Each drv As DataRowView In CType(Value, DataView)
                dtb.Rows.Add(drv("Description"), drv("Courses"))
            Next
            ChartData = New DataView(dtb)
        End Set
    End Property

End Class
