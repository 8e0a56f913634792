<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptEventCalendarDates
    Inherits DataDynamics.ActiveReports.ActiveReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (Me.Components Is Nothing) Then
                Me.Components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptEventCalendarDates))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.ghDates = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfDates = New DataDynamics.ActiveReports.GroupFooter()
        Me.txtDay1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtDay2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtDay3 = New DataDynamics.ActiveReports.TextBox()
        Me.txtDay4 = New DataDynamics.ActiveReports.TextBox()
        Me.txtDay5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtDay6 = New DataDynamics.ActiveReports.TextBox()
        Me.txtDay7 = New DataDynamics.ActiveReports.TextBox()
        Me.Line30 = New DataDynamics.ActiveReports.Line()
        Me.Line31 = New DataDynamics.ActiveReports.Line()
        Me.Line34 = New DataDynamics.ActiveReports.Line()
        Me.Line35 = New DataDynamics.ActiveReports.Line()
        Me.Line36 = New DataDynamics.ActiveReports.Line()
        Me.Line37 = New DataDynamics.ActiveReports.Line()
        Me.Line38 = New DataDynamics.ActiveReports.Line()
        Me.Line39 = New DataDynamics.ActiveReports.Line()
        Me.Line143 = New DataDynamics.ActiveReports.Line()
        Me.Line141 = New DataDynamics.ActiveReports.Line()
        Me.subEventsDay1 = New DataDynamics.ActiveReports.SubReport()
        Me.subEventsDay7 = New DataDynamics.ActiveReports.SubReport()
        Me.subEventsDay6 = New DataDynamics.ActiveReports.SubReport()
        Me.subEventsDay5 = New DataDynamics.ActiveReports.SubReport()
        Me.subEventsDay4 = New DataDynamics.ActiveReports.SubReport()
        Me.subEventsDay3 = New DataDynamics.ActiveReports.SubReport()
        Me.subEventsDay2 = New DataDynamics.ActiveReports.SubReport()
        Me.linDay2 = New DataDynamics.ActiveReports.Line()
        Me.linDay1 = New DataDynamics.ActiveReports.Line()
        Me.linDay3 = New DataDynamics.ActiveReports.Line()
        Me.linDay4 = New DataDynamics.ActiveReports.Line()
        Me.linDay5 = New DataDynamics.ActiveReports.Line()
        Me.linDay6 = New DataDynamics.ActiveReports.Line()
        Me.linDay7 = New DataDynamics.ActiveReports.Line()
        Me.linDay0 = New DataDynamics.ActiveReports.Line()
        Me.Line = New DataDynamics.ActiveReports.Line()
        CType(Me.txtDay1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDay2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDay3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDay4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDay5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDay6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDay7, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.subEventsDay1, Me.subEventsDay7, Me.subEventsDay6, Me.subEventsDay5, Me.subEventsDay4, Me.subEventsDay3, Me.subEventsDay2, Me.linDay2, Me.linDay1, Me.linDay3, Me.linDay4, Me.linDay5, Me.linDay6, Me.linDay7, Me.linDay0})
        Me.Detail.Height = 0.9486111!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'ghDates
        '
        Me.ghDates.CanGrow = False
        Me.ghDates.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDay1, Me.txtDay2, Me.txtDay3, Me.txtDay4, Me.txtDay5, Me.txtDay6, Me.txtDay7, Me.Line30, Me.Line31, Me.Line34, Me.Line35, Me.Line36, Me.Line37, Me.Line38, Me.Line39, Me.Line143, Me.Line141})
        Me.ghDates.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.All
        Me.ghDates.Height = 0.1979167!
        Me.ghDates.KeepTogether = True
        Me.ghDates.Name = "ghDates"
        '
        'gfDates
        '
        Me.gfDates.CanGrow = False
        Me.gfDates.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line})
        Me.gfDates.Height = 0.01041667!
        Me.gfDates.KeepTogether = True
        Me.gfDates.Name = "gfDates"
        '
        'txtDay1
        '
        Me.txtDay1.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtDay1.DistinctField = Nothing
        Me.txtDay1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtDay1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDay1.Location = CType(resources.GetObject("txtDay1.Location"), System.Drawing.PointF)
        Me.txtDay1.Name = "txtDay1"
        Me.txtDay1.OutputFormat = Nothing
        Me.txtDay1.Size = New System.Drawing.SizeF(1.305556!, 0.15!)
        Me.txtDay1.Text = "1"
        '
        'txtDay2
        '
        Me.txtDay2.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtDay2.DistinctField = Nothing
        Me.txtDay2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtDay2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDay2.Location = CType(resources.GetObject("txtDay2.Location"), System.Drawing.PointF)
        Me.txtDay2.Name = "txtDay2"
        Me.txtDay2.OutputFormat = Nothing
        Me.txtDay2.Size = New System.Drawing.SizeF(1.3125!, 0.15!)
        Me.txtDay2.Text = "2"
        '
        'txtDay3
        '
        Me.txtDay3.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtDay3.DistinctField = Nothing
        Me.txtDay3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtDay3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDay3.Location = CType(resources.GetObject("txtDay3.Location"), System.Drawing.PointF)
        Me.txtDay3.Name = "txtDay3"
        Me.txtDay3.OutputFormat = Nothing
        Me.txtDay3.Size = New System.Drawing.SizeF(1.3125!, 0.15!)
        Me.txtDay3.Text = "3"
        '
        'txtDay4
        '
        Me.txtDay4.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtDay4.DistinctField = Nothing
        Me.txtDay4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtDay4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDay4.Location = CType(resources.GetObject("txtDay4.Location"), System.Drawing.PointF)
        Me.txtDay4.Name = "txtDay4"
        Me.txtDay4.OutputFormat = Nothing
        Me.txtDay4.Size = New System.Drawing.SizeF(1.3125!, 0.15!)
        Me.txtDay4.Text = "4"
        '
        'txtDay5
        '
        Me.txtDay5.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtDay5.DistinctField = Nothing
        Me.txtDay5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtDay5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDay5.Location = CType(resources.GetObject("txtDay5.Location"), System.Drawing.PointF)
        Me.txtDay5.Name = "txtDay5"
        Me.txtDay5.OutputFormat = Nothing
        Me.txtDay5.Size = New System.Drawing.SizeF(1.3125!, 0.15!)
        Me.txtDay5.Text = "5"
        '
        'txtDay6
        '
        Me.txtDay6.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtDay6.DistinctField = Nothing
        Me.txtDay6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtDay6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDay6.Location = CType(resources.GetObject("txtDay6.Location"), System.Drawing.PointF)
        Me.txtDay6.Name = "txtDay6"
        Me.txtDay6.OutputFormat = Nothing
        Me.txtDay6.Size = New System.Drawing.SizeF(1.3125!, 0.15!)
        Me.txtDay6.Text = "6"
        '
        'txtDay7
        '
        Me.txtDay7.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtDay7.DistinctField = Nothing
        Me.txtDay7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtDay7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDay7.Location = CType(resources.GetObject("txtDay7.Location"), System.Drawing.PointF)
        Me.txtDay7.Name = "txtDay7"
        Me.txtDay7.OutputFormat = Nothing
        Me.txtDay7.Size = New System.Drawing.SizeF(1.3125!, 0.15!)
        Me.txtDay7.Text = "7"
        '
        'Line30
        '
        Me.Line30.LineWeight = 1.0!
        Me.Line30.Name = "Line30"
        Me.Line30.X1 = 0.0!
        Me.Line30.X2 = 0.0!
        Me.Line30.Y1 = 0.0!
        Me.Line30.Y2 = 0.1875!
        '
        'Line31
        '
        Me.Line31.LineWeight = 1.0!
        Me.Line31.Name = "Line31"
        Me.Line31.X1 = 9.975!
        Me.Line31.X2 = 9.975!
        Me.Line31.Y1 = 0.0!
        Me.Line31.Y2 = 0.1875!
        '
        'Line34
        '
        Me.Line34.LineWeight = 1.0!
        Me.Line34.Name = "Line34"
        Me.Line34.X1 = 1.4375!
        Me.Line34.X2 = 1.4375!
        Me.Line34.Y1 = 0.0!
        Me.Line34.Y2 = 0.1875!
        '
        'Line35
        '
        Me.Line35.LineWeight = 1.0!
        Me.Line35.Name = "Line35"
        Me.Line35.X1 = 2.8625!
        Me.Line35.X2 = 2.8625!
        Me.Line35.Y1 = 0.0!
        Me.Line35.Y2 = 0.1875!
        '
        'Line36
        '
        Me.Line36.LineWeight = 1.0!
        Me.Line36.Name = "Line36"
        Me.Line36.X1 = 4.2875!
        Me.Line36.X2 = 4.2875!
        Me.Line36.Y1 = 0.0!
        Me.Line36.Y2 = 0.1875!
        '
        'Line37
        '
        Me.Line37.LineWeight = 1.0!
        Me.Line37.Name = "Line37"
        Me.Line37.X1 = 5.7!
        Me.Line37.X2 = 5.7!
        Me.Line37.Y1 = 0.0!
        Me.Line37.Y2 = 0.1875!
        '
        'Line38
        '
        Me.Line38.LineWeight = 1.0!
        Me.Line38.Name = "Line38"
        Me.Line38.X1 = 7.125!
        Me.Line38.X2 = 7.125!
        Me.Line38.Y1 = 0.0!
        Me.Line38.Y2 = 0.1875!
        '
        'Line39
        '
        Me.Line39.LineWeight = 1.0!
        Me.Line39.Name = "Line39"
        Me.Line39.X1 = 8.55!
        Me.Line39.X2 = 8.55!
        Me.Line39.Y1 = 0.0!
        Me.Line39.Y2 = 0.1875!
        '
        'Line143
        '
        Me.Line143.LineWeight = 1.0!
        Me.Line143.Name = "Line143"
        Me.Line143.Visible = False
        Me.Line143.X1 = 0.0!
        Me.Line143.X2 = 9.973056!
        Me.Line143.Y1 = 0.0!
        Me.Line143.Y2 = 0.0!
        '
        'Line141
        '
        Me.Line141.LineWeight = 1.0!
        Me.Line141.Name = "Line141"
        Me.Line141.X1 = 0.0!
        Me.Line141.X2 = 9.973056!
        Me.Line141.Y1 = 0.1875!
        Me.Line141.Y2 = 0.1875!
        '
        'subEventsDay1
        '
        Me.subEventsDay1.CloseBorder = False
        Me.subEventsDay1.Location = CType(resources.GetObject("subEventsDay1.Location"), System.Drawing.PointF)
        Me.subEventsDay1.Name = "subEventsDay1"
        Me.subEventsDay1.Report = Nothing
        Me.subEventsDay1.Size = New System.Drawing.SizeF(1.305556!, 0.188!)
        '
        'subEventsDay7
        '
        Me.subEventsDay7.CloseBorder = False
        Me.subEventsDay7.Location = CType(resources.GetObject("subEventsDay7.Location"), System.Drawing.PointF)
        Me.subEventsDay7.Name = "subEventsDay7"
        Me.subEventsDay7.Report = Nothing
        Me.subEventsDay7.Size = New System.Drawing.SizeF(1.3125!, 0.188!)
        '
        'subEventsDay6
        '
        Me.subEventsDay6.CloseBorder = False
        Me.subEventsDay6.Location = CType(resources.GetObject("subEventsDay6.Location"), System.Drawing.PointF)
        Me.subEventsDay6.Name = "subEventsDay6"
        Me.subEventsDay6.Report = Nothing
        Me.subEventsDay6.Size = New System.Drawing.SizeF(1.3125!, 0.188!)
        '
        'subEventsDay5
        '
        Me.subEventsDay5.CloseBorder = False
        Me.subEventsDay5.Location = CType(resources.GetObject("subEventsDay5.Location"), System.Drawing.PointF)
        Me.subEventsDay5.Name = "subEventsDay5"
        Me.subEventsDay5.Report = Nothing
        Me.subEventsDay5.Size = New System.Drawing.SizeF(1.3125!, 0.188!)
        '
        'subEventsDay4
        '
        Me.subEventsDay4.CloseBorder = False
        Me.subEventsDay4.Location = CType(resources.GetObject("subEventsDay4.Location"), System.Drawing.PointF)
        Me.subEventsDay4.Name = "subEventsDay4"
        Me.subEventsDay4.Report = Nothing
        Me.subEventsDay4.Size = New System.Drawing.SizeF(1.3125!, 0.188!)
        '
        'subEventsDay3
        '
        Me.subEventsDay3.CloseBorder = False
        Me.subEventsDay3.Location = CType(resources.GetObject("subEventsDay3.Location"), System.Drawing.PointF)
        Me.subEventsDay3.Name = "subEventsDay3"
        Me.subEventsDay3.Report = Nothing
        Me.subEventsDay3.Size = New System.Drawing.SizeF(1.3125!, 0.188!)
        '
        'subEventsDay2
        '
        Me.subEventsDay2.CloseBorder = False
        Me.subEventsDay2.Location = CType(resources.GetObject("subEventsDay2.Location"), System.Drawing.PointF)
        Me.subEventsDay2.Name = "subEventsDay2"
        Me.subEventsDay2.Report = Nothing
        Me.subEventsDay2.Size = New System.Drawing.SizeF(1.3125!, 0.188!)
        '
        'linDay2
        '
        Me.linDay2.AnchorBottom = True
        Me.linDay2.LineWeight = 1.0!
        Me.linDay2.Name = "linDay2"
        Me.linDay2.X1 = 1.438!
        Me.linDay2.X2 = 1.438!
        Me.linDay2.Y1 = 0.0!
        Me.linDay2.Y2 = 0.1875!
        '
        'linDay1
        '
        Me.linDay1.AnchorBottom = True
        Me.linDay1.LineWeight = 1.0!
        Me.linDay1.Name = "linDay1"
        Me.linDay1.X1 = 0.0!
        Me.linDay1.X2 = 0.0!
        Me.linDay1.Y1 = 0.0!
        Me.linDay1.Y2 = 0.1875!
        '
        'linDay3
        '
        Me.linDay3.AnchorBottom = True
        Me.linDay3.LineWeight = 1.0!
        Me.linDay3.Name = "linDay3"
        Me.linDay3.X1 = 2.8625!
        Me.linDay3.X2 = 2.8625!
        Me.linDay3.Y1 = 0.0!
        Me.linDay3.Y2 = 0.1875!
        '
        'linDay4
        '
        Me.linDay4.AnchorBottom = True
        Me.linDay4.LineWeight = 1.0!
        Me.linDay4.Name = "linDay4"
        Me.linDay4.X1 = 4.2875!
        Me.linDay4.X2 = 4.2875!
        Me.linDay4.Y1 = 0.0!
        Me.linDay4.Y2 = 0.1875!
        '
        'linDay5
        '
        Me.linDay5.AnchorBottom = True
        Me.linDay5.LineWeight = 1.0!
        Me.linDay5.Name = "linDay5"
        Me.linDay5.X1 = 5.7!
        Me.linDay5.X2 = 5.7!
        Me.linDay5.Y1 = 0.0!
        Me.linDay5.Y2 = 0.1875!
        '
        'linDay6
        '
        Me.linDay6.AnchorBottom = True
        Me.linDay6.LineWeight = 1.0!
        Me.linDay6.Name = "linDay6"
        Me.linDay6.X1 = 7.125!
        Me.linDay6.X2 = 7.125!
        Me.linDay6.Y1 = 0.0!
        Me.linDay6.Y2 = 0.1875!
        '
        'linDay7
        '
        Me.linDay7.AnchorBottom = True
        Me.linDay7.LineWeight = 1.0!
        Me.linDay7.Name = "linDay7"
        Me.linDay7.X1 = 8.55!
        Me.linDay7.X2 = 8.55!
        Me.linDay7.Y1 = 0.0!
        Me.linDay7.Y2 = 0.1875!
        '
        'linDay0
        '
        Me.linDay0.AnchorBottom = True
        Me.linDay0.LineWeight = 1.0!
        Me.linDay0.Name = "linDay0"
        Me.linDay0.X1 = 9.975!
        Me.linDay0.X2 = 9.975!
        Me.linDay0.Y1 = 0.0!
        Me.linDay0.Y2 = 0.1875!
        '
        'Line
        '
        Me.Line.LineWeight = 1.0!
        Me.Line.Name = "Line"
        Me.Line.X1 = 0.0!
        Me.Line.X2 = 9.973056!
        Me.Line.Y1 = 0.0!
        Me.Line.Y2 = 0.0!
        '
        'rptEventCalendarDates
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.0!
        Me.Sections.Add(Me.ghDates)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfDates)
        CType(Me.txtDay1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDay2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDay3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDay4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDay5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDay6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDay7, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ghDates As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfDates As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents subEventsDay1 As DataDynamics.ActiveReports.SubReport
    Friend WithEvents subEventsDay7 As DataDynamics.ActiveReports.SubReport
    Friend WithEvents subEventsDay6 As DataDynamics.ActiveReports.SubReport
    Friend WithEvents subEventsDay5 As DataDynamics.ActiveReports.SubReport
    Friend WithEvents subEventsDay4 As DataDynamics.ActiveReports.SubReport
    Friend WithEvents subEventsDay3 As DataDynamics.ActiveReports.SubReport
    Friend WithEvents subEventsDay2 As DataDynamics.ActiveReports.SubReport
    Friend WithEvents linDay2 As DataDynamics.ActiveReports.Line
    Friend WithEvents linDay1 As DataDynamics.ActiveReports.Line
    Friend WithEvents linDay3 As DataDynamics.ActiveReports.Line
    Friend WithEvents linDay4 As DataDynamics.ActiveReports.Line
    Friend WithEvents linDay5 As DataDynamics.ActiveReports.Line
    Friend WithEvents linDay6 As DataDynamics.ActiveReports.Line
    Friend WithEvents linDay7 As DataDynamics.ActiveReports.Line
    Friend WithEvents linDay0 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDay1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDay2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDay3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDay4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDay5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDay6 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDay7 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line30 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line31 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line34 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line35 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line36 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line37 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line38 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line39 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line143 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line141 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line As DataDynamics.ActiveReports.Line
End Class
