<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class rptBook
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

	'Do not modify or move the following procedure
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptBook))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.ghBookingDate = New DataDynamics.ActiveReports.GroupHeader
        Me.gfBookingDate = New DataDynamics.ActiveReports.GroupFooter
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.txtBookingDate = New DataDynamics.ActiveReports.TextBox
        Me.lblHour1 = New DataDynamics.ActiveReports.Label
        Me.lblHour2 = New DataDynamics.ActiveReports.Label
        Me.lblHour3 = New DataDynamics.ActiveReports.Label
        Me.lblHour4 = New DataDynamics.ActiveReports.Label
        Me.lblHour5 = New DataDynamics.ActiveReports.Label
        Me.lblHour6 = New DataDynamics.ActiveReports.Label
        Me.lblHour7 = New DataDynamics.ActiveReports.Label
        Me.lblHour8 = New DataDynamics.ActiveReports.Label
        Me.lblHour9 = New DataDynamics.ActiveReports.Label
        Me.lblHour10 = New DataDynamics.ActiveReports.Label
        Me.lblHour11 = New DataDynamics.ActiveReports.Label
        Me.lblHour12 = New DataDynamics.ActiveReports.Label
        Me.lblHour13 = New DataDynamics.ActiveReports.Label
        Me.lblHour14 = New DataDynamics.ActiveReports.Label
        Me.lblHour15 = New DataDynamics.ActiveReports.Label
        Me.lblHour16 = New DataDynamics.ActiveReports.Label
        Me.lblHour17 = New DataDynamics.ActiveReports.Label
        Me.lblHour18 = New DataDynamics.ActiveReports.Label
        Me.lblHour19 = New DataDynamics.ActiveReports.Label
        Me.lblHour20 = New DataDynamics.ActiveReports.Label
        Me.lblHour21 = New DataDynamics.ActiveReports.Label
        Me.lblHour22 = New DataDynamics.ActiveReports.Label
        Me.lblHour23 = New DataDynamics.ActiveReports.Label
        Me.lblHour24 = New DataDynamics.ActiveReports.Label
        Me.lblRooms = New DataDynamics.ActiveReports.Label
        Me.linHour1 = New DataDynamics.ActiveReports.Line
        Me.linHour2 = New DataDynamics.ActiveReports.Line
        Me.linHour130 = New DataDynamics.ActiveReports.Line
        Me.linHour115 = New DataDynamics.ActiveReports.Line
        Me.linHour145 = New DataDynamics.ActiveReports.Line
        Me.linHour3 = New DataDynamics.ActiveReports.Line
        Me.linHour230 = New DataDynamics.ActiveReports.Line
        Me.linHour215 = New DataDynamics.ActiveReports.Line
        Me.linHour245 = New DataDynamics.ActiveReports.Line
        Me.linHour4 = New DataDynamics.ActiveReports.Line
        Me.linHour330 = New DataDynamics.ActiveReports.Line
        Me.linHour315 = New DataDynamics.ActiveReports.Line
        Me.linHour345 = New DataDynamics.ActiveReports.Line
        Me.linHour5 = New DataDynamics.ActiveReports.Line
        Me.linHour430 = New DataDynamics.ActiveReports.Line
        Me.linHour415 = New DataDynamics.ActiveReports.Line
        Me.linHour445 = New DataDynamics.ActiveReports.Line
        Me.linHour6 = New DataDynamics.ActiveReports.Line
        Me.linHour530 = New DataDynamics.ActiveReports.Line
        Me.linHour515 = New DataDynamics.ActiveReports.Line
        Me.linHour545 = New DataDynamics.ActiveReports.Line
        Me.linHour7 = New DataDynamics.ActiveReports.Line
        Me.linHour630 = New DataDynamics.ActiveReports.Line
        Me.linHour615 = New DataDynamics.ActiveReports.Line
        Me.linHour645 = New DataDynamics.ActiveReports.Line
        Me.linHour8 = New DataDynamics.ActiveReports.Line
        Me.linHour730 = New DataDynamics.ActiveReports.Line
        Me.linHour715 = New DataDynamics.ActiveReports.Line
        Me.linHour745 = New DataDynamics.ActiveReports.Line
        Me.linHour9 = New DataDynamics.ActiveReports.Line
        Me.linHour830 = New DataDynamics.ActiveReports.Line
        Me.linHour815 = New DataDynamics.ActiveReports.Line
        Me.linHour845 = New DataDynamics.ActiveReports.Line
        Me.linHour10 = New DataDynamics.ActiveReports.Line
        Me.linHour930 = New DataDynamics.ActiveReports.Line
        Me.linHour915 = New DataDynamics.ActiveReports.Line
        Me.linHour945 = New DataDynamics.ActiveReports.Line
        Me.linHour11 = New DataDynamics.ActiveReports.Line
        Me.linHour1030 = New DataDynamics.ActiveReports.Line
        Me.linHour1015 = New DataDynamics.ActiveReports.Line
        Me.linHour1045 = New DataDynamics.ActiveReports.Line
        Me.linHour12 = New DataDynamics.ActiveReports.Line
        Me.linHour1130 = New DataDynamics.ActiveReports.Line
        Me.linHour1115 = New DataDynamics.ActiveReports.Line
        Me.linHour1145 = New DataDynamics.ActiveReports.Line
        Me.linHour13 = New DataDynamics.ActiveReports.Line
        Me.linHour1230 = New DataDynamics.ActiveReports.Line
        Me.linHour1215 = New DataDynamics.ActiveReports.Line
        Me.linHour1245 = New DataDynamics.ActiveReports.Line
        Me.linHour14 = New DataDynamics.ActiveReports.Line
        Me.linHour1330 = New DataDynamics.ActiveReports.Line
        Me.linHour1315 = New DataDynamics.ActiveReports.Line
        Me.linHour1345 = New DataDynamics.ActiveReports.Line
        Me.linHour15 = New DataDynamics.ActiveReports.Line
        Me.linHour1430 = New DataDynamics.ActiveReports.Line
        Me.linHour1415 = New DataDynamics.ActiveReports.Line
        Me.linHour1445 = New DataDynamics.ActiveReports.Line
        Me.linHour16 = New DataDynamics.ActiveReports.Line
        Me.linHour1530 = New DataDynamics.ActiveReports.Line
        Me.linHour1515 = New DataDynamics.ActiveReports.Line
        Me.linHour1545 = New DataDynamics.ActiveReports.Line
        Me.linHour17 = New DataDynamics.ActiveReports.Line
        Me.linHour1630 = New DataDynamics.ActiveReports.Line
        Me.linHour1615 = New DataDynamics.ActiveReports.Line
        Me.linHour1645 = New DataDynamics.ActiveReports.Line
        Me.linHour18 = New DataDynamics.ActiveReports.Line
        Me.linHour1730 = New DataDynamics.ActiveReports.Line
        Me.linHour1715 = New DataDynamics.ActiveReports.Line
        Me.linHour1745 = New DataDynamics.ActiveReports.Line
        Me.linHour19 = New DataDynamics.ActiveReports.Line
        Me.linHour1830 = New DataDynamics.ActiveReports.Line
        Me.linHour1815 = New DataDynamics.ActiveReports.Line
        Me.linHour1845 = New DataDynamics.ActiveReports.Line
        Me.linHour20 = New DataDynamics.ActiveReports.Line
        Me.linHour1930 = New DataDynamics.ActiveReports.Line
        Me.linHour1915 = New DataDynamics.ActiveReports.Line
        Me.linHour1945 = New DataDynamics.ActiveReports.Line
        Me.linHour21 = New DataDynamics.ActiveReports.Line
        Me.linHour2030 = New DataDynamics.ActiveReports.Line
        Me.linHour2015 = New DataDynamics.ActiveReports.Line
        Me.linHour2045 = New DataDynamics.ActiveReports.Line
        Me.linHour22 = New DataDynamics.ActiveReports.Line
        Me.linHour2130 = New DataDynamics.ActiveReports.Line
        Me.linHour2115 = New DataDynamics.ActiveReports.Line
        Me.linHour2145 = New DataDynamics.ActiveReports.Line
        Me.linHour23 = New DataDynamics.ActiveReports.Line
        Me.linHour2230 = New DataDynamics.ActiveReports.Line
        Me.linHour2215 = New DataDynamics.ActiveReports.Line
        Me.linHour2245 = New DataDynamics.ActiveReports.Line
        Me.linHour24 = New DataDynamics.ActiveReports.Line
        Me.linHour2330 = New DataDynamics.ActiveReports.Line
        Me.linHour2315 = New DataDynamics.ActiveReports.Line
        Me.linHour2345 = New DataDynamics.ActiveReports.Line
        Me.linHour0 = New DataDynamics.ActiveReports.Line
        Me.linHour2430 = New DataDynamics.ActiveReports.Line
        Me.linHour2415 = New DataDynamics.ActiveReports.Line
        Me.linHour2445 = New DataDynamics.ActiveReports.Line
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.lblHour0 = New DataDynamics.ActiveReports.Label
        Me.txtTimeZone = New DataDynamics.ActiveReports.TextBox
        Me.rsubBook = New DataDynamics.ActiveReports.SubReport
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRooms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeZone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.Label1})
        Me.PageHeader.Height = 0.5416667!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.rsubBook})
        Me.Detail.Height = 0.3847222!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.3847222!
        Me.PageFooter.Name = "PageFooter"
        '
        'ghBookingDate
        '
        Me.ghBookingDate.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBookingDate, Me.lblHour1, Me.lblHour2, Me.lblHour3, Me.lblHour4, Me.lblHour5, Me.lblHour6, Me.lblHour7, Me.lblHour8, Me.lblHour9, Me.lblHour10, Me.lblHour11, Me.lblHour12, Me.lblHour13, Me.lblHour14, Me.lblHour15, Me.lblHour16, Me.lblHour17, Me.lblHour18, Me.lblHour19, Me.lblHour20, Me.lblHour21, Me.lblHour22, Me.lblHour23, Me.lblHour24, Me.lblRooms, Me.linHour1, Me.linHour2, Me.linHour130, Me.linHour115, Me.linHour145, Me.linHour3, Me.linHour230, Me.linHour215, Me.linHour245, Me.linHour4, Me.linHour330, Me.linHour315, Me.linHour345, Me.linHour5, Me.linHour430, Me.linHour415, Me.linHour445, Me.linHour6, Me.linHour530, Me.linHour515, Me.linHour545, Me.linHour7, Me.linHour630, Me.linHour615, Me.linHour645, Me.linHour8, Me.linHour730, Me.linHour715, Me.linHour745, Me.linHour9, Me.linHour830, Me.linHour815, Me.linHour845, Me.linHour10, Me.linHour930, Me.linHour915, Me.linHour945, Me.linHour11, Me.linHour1030, Me.linHour1015, Me.linHour1045, Me.linHour12, Me.linHour1130, Me.linHour1115, Me.linHour1145, Me.linHour13, Me.linHour1230, Me.linHour1215, Me.linHour1245, Me.linHour14, Me.linHour1330, Me.linHour1315, Me.linHour1345, Me.linHour15, Me.linHour1430, Me.linHour1415, Me.linHour1445, Me.linHour16, Me.linHour1530, Me.linHour1515, Me.linHour1545, Me.linHour17, Me.linHour1630, Me.linHour1615, Me.linHour1645, Me.linHour18, Me.linHour1730, Me.linHour1715, Me.linHour1745, Me.linHour19, Me.linHour1830, Me.linHour1815, Me.linHour1845, Me.linHour20, Me.linHour1930, Me.linHour1915, Me.linHour1945, Me.linHour21, Me.linHour2030, Me.linHour2015, Me.linHour2045, Me.linHour22, Me.linHour2130, Me.linHour2115, Me.linHour2145, Me.linHour23, Me.linHour2230, Me.linHour2215, Me.linHour2245, Me.linHour24, Me.linHour2330, Me.linHour2315, Me.linHour2345, Me.linHour0, Me.linHour2430, Me.linHour2415, Me.linHour2445, Me.Line5, Me.lblHour0, Me.txtTimeZone})
        Me.ghBookingDate.DataField = "BookingDate"
        Me.ghBookingDate.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.ghBookingDate.Height = 0.7604167!
        Me.ghBookingDate.KeepTogether = True
        Me.ghBookingDate.Name = "ghBookingDate"
        Me.ghBookingDate.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPage
        '
        'gfBookingDate
        '
        Me.gfBookingDate.Height = 0.0!
        Me.gfBookingDate.Name = "gfBookingDate"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Location = CType(resources.GetObject("lblCompanyName.Location"), System.Drawing.PointF)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.SizeF(3.9375!, 0.25!)
        Me.lblCompanyName.Text = "Contoso Group"
        '
        'Label1
        '
        Me.Label1.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(5.875!, 0.25!)
        Me.Label1.Text = "Reservation Book"
        '
        'txtBookingDate
        '
        Me.txtBookingDate.DataField = "BookingDate"
        Me.txtBookingDate.DistinctField = Nothing
        Me.txtBookingDate.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtBookingDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtBookingDate.Location = CType(resources.GetObject("txtBookingDate.Location"), System.Drawing.PointF)
        Me.txtBookingDate.Name = "txtBookingDate"
        Me.txtBookingDate.OutputFormat = Nothing
        Me.txtBookingDate.Size = New System.Drawing.SizeF(3.125!, 0.1875!)
        Me.txtBookingDate.Text = "BookingDate"
        '
        'lblHour1
        '
        Me.lblHour1.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour1.HyperLink = Nothing
        Me.lblHour1.Location = CType(resources.GetObject("lblHour1.Location"), System.Drawing.PointF)
        Me.lblHour1.Name = "lblHour1"
        Me.lblHour1.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour1.Text = "12a"
        '
        'lblHour2
        '
        Me.lblHour2.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour2.HyperLink = Nothing
        Me.lblHour2.Location = CType(resources.GetObject("lblHour2.Location"), System.Drawing.PointF)
        Me.lblHour2.Name = "lblHour2"
        Me.lblHour2.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour2.Text = "12a"
        '
        'lblHour3
        '
        Me.lblHour3.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour3.HyperLink = Nothing
        Me.lblHour3.Location = CType(resources.GetObject("lblHour3.Location"), System.Drawing.PointF)
        Me.lblHour3.Name = "lblHour3"
        Me.lblHour3.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour3.Text = "12a"
        '
        'lblHour4
        '
        Me.lblHour4.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour4.HyperLink = Nothing
        Me.lblHour4.Location = CType(resources.GetObject("lblHour4.Location"), System.Drawing.PointF)
        Me.lblHour4.Name = "lblHour4"
        Me.lblHour4.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour4.Text = "12a"
        '
        'lblHour5
        '
        Me.lblHour5.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour5.HyperLink = Nothing
        Me.lblHour5.Location = CType(resources.GetObject("lblHour5.Location"), System.Drawing.PointF)
        Me.lblHour5.Name = "lblHour5"
        Me.lblHour5.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour5.Text = "12a"
        '
        'lblHour6
        '
        Me.lblHour6.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour6.HyperLink = Nothing
        Me.lblHour6.Location = CType(resources.GetObject("lblHour6.Location"), System.Drawing.PointF)
        Me.lblHour6.Name = "lblHour6"
        Me.lblHour6.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour6.Text = "12a"
        '
        'lblHour7
        '
        Me.lblHour7.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour7.HyperLink = Nothing
        Me.lblHour7.Location = CType(resources.GetObject("lblHour7.Location"), System.Drawing.PointF)
        Me.lblHour7.Name = "lblHour7"
        Me.lblHour7.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour7.Text = "12a"
        '
        'lblHour8
        '
        Me.lblHour8.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour8.HyperLink = Nothing
        Me.lblHour8.Location = CType(resources.GetObject("lblHour8.Location"), System.Drawing.PointF)
        Me.lblHour8.Name = "lblHour8"
        Me.lblHour8.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour8.Text = "12a"
        '
        'lblHour9
        '
        Me.lblHour9.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour9.HyperLink = Nothing
        Me.lblHour9.Location = CType(resources.GetObject("lblHour9.Location"), System.Drawing.PointF)
        Me.lblHour9.Name = "lblHour9"
        Me.lblHour9.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour9.Text = "12a"
        '
        'lblHour10
        '
        Me.lblHour10.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour10.HyperLink = Nothing
        Me.lblHour10.Location = CType(resources.GetObject("lblHour10.Location"), System.Drawing.PointF)
        Me.lblHour10.Name = "lblHour10"
        Me.lblHour10.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour10.Text = "12a"
        '
        'lblHour11
        '
        Me.lblHour11.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour11.HyperLink = Nothing
        Me.lblHour11.Location = CType(resources.GetObject("lblHour11.Location"), System.Drawing.PointF)
        Me.lblHour11.Name = "lblHour11"
        Me.lblHour11.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour11.Text = "12a"
        '
        'lblHour12
        '
        Me.lblHour12.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour12.HyperLink = Nothing
        Me.lblHour12.Location = CType(resources.GetObject("lblHour12.Location"), System.Drawing.PointF)
        Me.lblHour12.Name = "lblHour12"
        Me.lblHour12.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour12.Text = "12a"
        '
        'lblHour13
        '
        Me.lblHour13.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour13.HyperLink = Nothing
        Me.lblHour13.Location = CType(resources.GetObject("lblHour13.Location"), System.Drawing.PointF)
        Me.lblHour13.Name = "lblHour13"
        Me.lblHour13.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour13.Text = "12a"
        '
        'lblHour14
        '
        Me.lblHour14.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour14.HyperLink = Nothing
        Me.lblHour14.Location = CType(resources.GetObject("lblHour14.Location"), System.Drawing.PointF)
        Me.lblHour14.Name = "lblHour14"
        Me.lblHour14.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour14.Text = "12a"
        '
        'lblHour15
        '
        Me.lblHour15.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour15.HyperLink = Nothing
        Me.lblHour15.Location = CType(resources.GetObject("lblHour15.Location"), System.Drawing.PointF)
        Me.lblHour15.Name = "lblHour15"
        Me.lblHour15.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour15.Text = "12a"
        '
        'lblHour16
        '
        Me.lblHour16.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour16.HyperLink = Nothing
        Me.lblHour16.Location = CType(resources.GetObject("lblHour16.Location"), System.Drawing.PointF)
        Me.lblHour16.Name = "lblHour16"
        Me.lblHour16.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour16.Text = "12a"
        '
        'lblHour17
        '
        Me.lblHour17.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour17.HyperLink = Nothing
        Me.lblHour17.Location = CType(resources.GetObject("lblHour17.Location"), System.Drawing.PointF)
        Me.lblHour17.Name = "lblHour17"
        Me.lblHour17.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour17.Text = "12a"
        '
        'lblHour18
        '
        Me.lblHour18.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour18.HyperLink = Nothing
        Me.lblHour18.Location = CType(resources.GetObject("lblHour18.Location"), System.Drawing.PointF)
        Me.lblHour18.Name = "lblHour18"
        Me.lblHour18.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour18.Text = "12a"
        '
        'lblHour19
        '
        Me.lblHour19.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour19.HyperLink = Nothing
        Me.lblHour19.Location = CType(resources.GetObject("lblHour19.Location"), System.Drawing.PointF)
        Me.lblHour19.Name = "lblHour19"
        Me.lblHour19.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour19.Text = "12a"
        '
        'lblHour20
        '
        Me.lblHour20.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour20.HyperLink = Nothing
        Me.lblHour20.Location = CType(resources.GetObject("lblHour20.Location"), System.Drawing.PointF)
        Me.lblHour20.Name = "lblHour20"
        Me.lblHour20.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour20.Text = "12a"
        '
        'lblHour21
        '
        Me.lblHour21.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour21.HyperLink = Nothing
        Me.lblHour21.Location = CType(resources.GetObject("lblHour21.Location"), System.Drawing.PointF)
        Me.lblHour21.Name = "lblHour21"
        Me.lblHour21.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour21.Text = "12a"
        '
        'lblHour22
        '
        Me.lblHour22.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour22.HyperLink = Nothing
        Me.lblHour22.Location = CType(resources.GetObject("lblHour22.Location"), System.Drawing.PointF)
        Me.lblHour22.Name = "lblHour22"
        Me.lblHour22.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour22.Text = "12a"
        '
        'lblHour23
        '
        Me.lblHour23.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour23.HyperLink = Nothing
        Me.lblHour23.Location = CType(resources.GetObject("lblHour23.Location"), System.Drawing.PointF)
        Me.lblHour23.Name = "lblHour23"
        Me.lblHour23.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour23.Text = "12a"
        '
        'lblHour24
        '
        Me.lblHour24.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour24.HyperLink = Nothing
        Me.lblHour24.Location = CType(resources.GetObject("lblHour24.Location"), System.Drawing.PointF)
        Me.lblHour24.Name = "lblHour24"
        Me.lblHour24.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour24.Text = "12a"
        '
        'lblRooms
        '
        Me.lblRooms.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRooms.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRooms.HyperLink = Nothing
        Me.lblRooms.Location = CType(resources.GetObject("lblRooms.Location"), System.Drawing.PointF)
        Me.lblRooms.Name = "lblRooms"
        Me.lblRooms.Size = New System.Drawing.SizeF(0.99!, 0.1875!)
        Me.lblRooms.Text = "Rooms"
        '
        'linHour1
        '
        Me.linHour1.LineWeight = 1.0!
        Me.linHour1.Name = "linHour1"
        Me.linHour1.X1 = 1.0!
        Me.linHour1.X2 = 1.0!
        Me.linHour1.Y1 = 0.5625!
        Me.linHour1.Y2 = 0.75!
        '
        'linHour2
        '
        Me.linHour2.LineWeight = 1.0!
        Me.linHour2.Name = "linHour2"
        Me.linHour2.X1 = 1.375!
        Me.linHour2.X2 = 1.375!
        Me.linHour2.Y1 = 0.5625!
        Me.linHour2.Y2 = 0.75!
        '
        'linHour130
        '
        Me.linHour130.LineWeight = 1.0!
        Me.linHour130.Name = "linHour130"
        Me.linHour130.X1 = 1.1875!
        Me.linHour130.X2 = 1.1875!
        Me.linHour130.Y1 = 0.656!
        Me.linHour130.Y2 = 0.75!
        '
        'linHour115
        '
        Me.linHour115.LineWeight = 1.0!
        Me.linHour115.Name = "linHour115"
        Me.linHour115.X1 = 1.0925!
        Me.linHour115.X2 = 1.0925!
        Me.linHour115.Y1 = 0.6875!
        Me.linHour115.Y2 = 0.75!
        '
        'linHour145
        '
        Me.linHour145.LineWeight = 1.0!
        Me.linHour145.Name = "linHour145"
        Me.linHour145.X1 = 1.2925!
        Me.linHour145.X2 = 1.2925!
        Me.linHour145.Y1 = 0.6875!
        Me.linHour145.Y2 = 0.75!
        '
        'linHour3
        '
        Me.linHour3.LineWeight = 1.0!
        Me.linHour3.Name = "linHour3"
        Me.linHour3.X1 = 1.72!
        Me.linHour3.X2 = 1.72!
        Me.linHour3.Y1 = 0.5625!
        Me.linHour3.Y2 = 0.75!
        '
        'linHour230
        '
        Me.linHour230.LineWeight = 1.0!
        Me.linHour230.Name = "linHour230"
        Me.linHour230.X1 = 1.5325!
        Me.linHour230.X2 = 1.5325!
        Me.linHour230.Y1 = 0.656!
        Me.linHour230.Y2 = 0.75!
        '
        'linHour215
        '
        Me.linHour215.LineWeight = 1.0!
        Me.linHour215.Name = "linHour215"
        Me.linHour215.X1 = 1.4375!
        Me.linHour215.X2 = 1.4375!
        Me.linHour215.Y1 = 0.6875!
        Me.linHour215.Y2 = 0.75!
        '
        'linHour245
        '
        Me.linHour245.LineWeight = 1.0!
        Me.linHour245.Name = "linHour245"
        Me.linHour245.X1 = 1.6375!
        Me.linHour245.X2 = 1.6375!
        Me.linHour245.Y1 = 0.6875!
        Me.linHour245.Y2 = 0.75!
        '
        'linHour4
        '
        Me.linHour4.LineWeight = 1.0!
        Me.linHour4.Name = "linHour4"
        Me.linHour4.X1 = 2.095!
        Me.linHour4.X2 = 2.095!
        Me.linHour4.Y1 = 0.5625!
        Me.linHour4.Y2 = 0.75!
        '
        'linHour330
        '
        Me.linHour330.LineWeight = 1.0!
        Me.linHour330.Name = "linHour330"
        Me.linHour330.X1 = 1.9075!
        Me.linHour330.X2 = 1.9075!
        Me.linHour330.Y1 = 0.656!
        Me.linHour330.Y2 = 0.75!
        '
        'linHour315
        '
        Me.linHour315.LineWeight = 1.0!
        Me.linHour315.Name = "linHour315"
        Me.linHour315.X1 = 1.8125!
        Me.linHour315.X2 = 1.8125!
        Me.linHour315.Y1 = 0.6875!
        Me.linHour315.Y2 = 0.75!
        '
        'linHour345
        '
        Me.linHour345.LineWeight = 1.0!
        Me.linHour345.Name = "linHour345"
        Me.linHour345.X1 = 2.0125!
        Me.linHour345.X2 = 2.0125!
        Me.linHour345.Y1 = 0.6875!
        Me.linHour345.Y2 = 0.75!
        '
        'linHour5
        '
        Me.linHour5.LineWeight = 1.0!
        Me.linHour5.Name = "linHour5"
        Me.linHour5.X1 = 2.47!
        Me.linHour5.X2 = 2.47!
        Me.linHour5.Y1 = 0.5625!
        Me.linHour5.Y2 = 0.75!
        '
        'linHour430
        '
        Me.linHour430.LineWeight = 1.0!
        Me.linHour430.Name = "linHour430"
        Me.linHour430.X1 = 2.2825!
        Me.linHour430.X2 = 2.2825!
        Me.linHour430.Y1 = 0.656!
        Me.linHour430.Y2 = 0.75!
        '
        'linHour415
        '
        Me.linHour415.LineWeight = 1.0!
        Me.linHour415.Name = "linHour415"
        Me.linHour415.X1 = 2.1875!
        Me.linHour415.X2 = 2.1875!
        Me.linHour415.Y1 = 0.6875!
        Me.linHour415.Y2 = 0.75!
        '
        'linHour445
        '
        Me.linHour445.LineWeight = 1.0!
        Me.linHour445.Name = "linHour445"
        Me.linHour445.X1 = 2.3875!
        Me.linHour445.X2 = 2.3875!
        Me.linHour445.Y1 = 0.6875!
        Me.linHour445.Y2 = 0.75!
        '
        'linHour6
        '
        Me.linHour6.LineWeight = 1.0!
        Me.linHour6.Name = "linHour6"
        Me.linHour6.X1 = 2.845!
        Me.linHour6.X2 = 2.845!
        Me.linHour6.Y1 = 0.5625!
        Me.linHour6.Y2 = 0.75!
        '
        'linHour530
        '
        Me.linHour530.LineWeight = 1.0!
        Me.linHour530.Name = "linHour530"
        Me.linHour530.X1 = 2.6575!
        Me.linHour530.X2 = 2.6575!
        Me.linHour530.Y1 = 0.656!
        Me.linHour530.Y2 = 0.75!
        '
        'linHour515
        '
        Me.linHour515.LineWeight = 1.0!
        Me.linHour515.Name = "linHour515"
        Me.linHour515.X1 = 2.5625!
        Me.linHour515.X2 = 2.5625!
        Me.linHour515.Y1 = 0.6875!
        Me.linHour515.Y2 = 0.75!
        '
        'linHour545
        '
        Me.linHour545.LineWeight = 1.0!
        Me.linHour545.Name = "linHour545"
        Me.linHour545.X1 = 2.7625!
        Me.linHour545.X2 = 2.7625!
        Me.linHour545.Y1 = 0.6875!
        Me.linHour545.Y2 = 0.75!
        '
        'linHour7
        '
        Me.linHour7.LineWeight = 1.0!
        Me.linHour7.Name = "linHour7"
        Me.linHour7.X1 = 3.22!
        Me.linHour7.X2 = 3.22!
        Me.linHour7.Y1 = 0.5625!
        Me.linHour7.Y2 = 0.75!
        '
        'linHour630
        '
        Me.linHour630.LineWeight = 1.0!
        Me.linHour630.Name = "linHour630"
        Me.linHour630.X1 = 3.0325!
        Me.linHour630.X2 = 3.0325!
        Me.linHour630.Y1 = 0.656!
        Me.linHour630.Y2 = 0.75!
        '
        'linHour615
        '
        Me.linHour615.LineWeight = 1.0!
        Me.linHour615.Name = "linHour615"
        Me.linHour615.X1 = 2.9375!
        Me.linHour615.X2 = 2.9375!
        Me.linHour615.Y1 = 0.6875!
        Me.linHour615.Y2 = 0.75!
        '
        'linHour645
        '
        Me.linHour645.LineWeight = 1.0!
        Me.linHour645.Name = "linHour645"
        Me.linHour645.X1 = 3.1375!
        Me.linHour645.X2 = 3.1375!
        Me.linHour645.Y1 = 0.6875!
        Me.linHour645.Y2 = 0.75!
        '
        'linHour8
        '
        Me.linHour8.LineWeight = 1.0!
        Me.linHour8.Name = "linHour8"
        Me.linHour8.X1 = 3.595!
        Me.linHour8.X2 = 3.595!
        Me.linHour8.Y1 = 0.5625!
        Me.linHour8.Y2 = 0.75!
        '
        'linHour730
        '
        Me.linHour730.LineWeight = 1.0!
        Me.linHour730.Name = "linHour730"
        Me.linHour730.X1 = 3.4075!
        Me.linHour730.X2 = 3.4075!
        Me.linHour730.Y1 = 0.656!
        Me.linHour730.Y2 = 0.75!
        '
        'linHour715
        '
        Me.linHour715.LineWeight = 1.0!
        Me.linHour715.Name = "linHour715"
        Me.linHour715.X1 = 3.3125!
        Me.linHour715.X2 = 3.3125!
        Me.linHour715.Y1 = 0.6875!
        Me.linHour715.Y2 = 0.75!
        '
        'linHour745
        '
        Me.linHour745.LineWeight = 1.0!
        Me.linHour745.Name = "linHour745"
        Me.linHour745.X1 = 3.5125!
        Me.linHour745.X2 = 3.5125!
        Me.linHour745.Y1 = 0.6875!
        Me.linHour745.Y2 = 0.75!
        '
        'linHour9
        '
        Me.linHour9.LineWeight = 1.0!
        Me.linHour9.Name = "linHour9"
        Me.linHour9.X1 = 3.97!
        Me.linHour9.X2 = 3.97!
        Me.linHour9.Y1 = 0.5625!
        Me.linHour9.Y2 = 0.75!
        '
        'linHour830
        '
        Me.linHour830.LineWeight = 1.0!
        Me.linHour830.Name = "linHour830"
        Me.linHour830.X1 = 3.7825!
        Me.linHour830.X2 = 3.7825!
        Me.linHour830.Y1 = 0.656!
        Me.linHour830.Y2 = 0.75!
        '
        'linHour815
        '
        Me.linHour815.LineWeight = 1.0!
        Me.linHour815.Name = "linHour815"
        Me.linHour815.X1 = 3.6875!
        Me.linHour815.X2 = 3.6875!
        Me.linHour815.Y1 = 0.6875!
        Me.linHour815.Y2 = 0.75!
        '
        'linHour845
        '
        Me.linHour845.LineWeight = 1.0!
        Me.linHour845.Name = "linHour845"
        Me.linHour845.X1 = 3.8875!
        Me.linHour845.X2 = 3.8875!
        Me.linHour845.Y1 = 0.6875!
        Me.linHour845.Y2 = 0.75!
        '
        'linHour10
        '
        Me.linHour10.LineWeight = 1.0!
        Me.linHour10.Name = "linHour10"
        Me.linHour10.X1 = 4.345!
        Me.linHour10.X2 = 4.345!
        Me.linHour10.Y1 = 0.5625!
        Me.linHour10.Y2 = 0.75!
        '
        'linHour930
        '
        Me.linHour930.LineWeight = 1.0!
        Me.linHour930.Name = "linHour930"
        Me.linHour930.X1 = 4.1575!
        Me.linHour930.X2 = 4.1575!
        Me.linHour930.Y1 = 0.656!
        Me.linHour930.Y2 = 0.75!
        '
        'linHour915
        '
        Me.linHour915.LineWeight = 1.0!
        Me.linHour915.Name = "linHour915"
        Me.linHour915.X1 = 4.0625!
        Me.linHour915.X2 = 4.0625!
        Me.linHour915.Y1 = 0.6875!
        Me.linHour915.Y2 = 0.75!
        '
        'linHour945
        '
        Me.linHour945.LineWeight = 1.0!
        Me.linHour945.Name = "linHour945"
        Me.linHour945.X1 = 4.2625!
        Me.linHour945.X2 = 4.2625!
        Me.linHour945.Y1 = 0.6875!
        Me.linHour945.Y2 = 0.75!
        '
        'linHour11
        '
        Me.linHour11.LineWeight = 1.0!
        Me.linHour11.Name = "linHour11"
        Me.linHour11.X1 = 4.72!
        Me.linHour11.X2 = 4.72!
        Me.linHour11.Y1 = 0.5625!
        Me.linHour11.Y2 = 0.75!
        '
        'linHour1030
        '
        Me.linHour1030.LineWeight = 1.0!
        Me.linHour1030.Name = "linHour1030"
        Me.linHour1030.X1 = 4.5325!
        Me.linHour1030.X2 = 4.5325!
        Me.linHour1030.Y1 = 0.656!
        Me.linHour1030.Y2 = 0.75!
        '
        'linHour1015
        '
        Me.linHour1015.LineWeight = 1.0!
        Me.linHour1015.Name = "linHour1015"
        Me.linHour1015.X1 = 4.4375!
        Me.linHour1015.X2 = 4.4375!
        Me.linHour1015.Y1 = 0.6875!
        Me.linHour1015.Y2 = 0.75!
        '
        'linHour1045
        '
        Me.linHour1045.LineWeight = 1.0!
        Me.linHour1045.Name = "linHour1045"
        Me.linHour1045.X1 = 4.6375!
        Me.linHour1045.X2 = 4.6375!
        Me.linHour1045.Y1 = 0.6875!
        Me.linHour1045.Y2 = 0.75!
        '
        'linHour12
        '
        Me.linHour12.LineWeight = 1.0!
        Me.linHour12.Name = "linHour12"
        Me.linHour12.X1 = 5.095!
        Me.linHour12.X2 = 5.095!
        Me.linHour12.Y1 = 0.5625!
        Me.linHour12.Y2 = 0.75!
        '
        'linHour1130
        '
        Me.linHour1130.LineWeight = 1.0!
        Me.linHour1130.Name = "linHour1130"
        Me.linHour1130.X1 = 4.9075!
        Me.linHour1130.X2 = 4.9075!
        Me.linHour1130.Y1 = 0.656!
        Me.linHour1130.Y2 = 0.75!
        '
        'linHour1115
        '
        Me.linHour1115.LineWeight = 1.0!
        Me.linHour1115.Name = "linHour1115"
        Me.linHour1115.X1 = 4.8125!
        Me.linHour1115.X2 = 4.8125!
        Me.linHour1115.Y1 = 0.6875!
        Me.linHour1115.Y2 = 0.75!
        '
        'linHour1145
        '
        Me.linHour1145.LineWeight = 1.0!
        Me.linHour1145.Name = "linHour1145"
        Me.linHour1145.X1 = 5.0125!
        Me.linHour1145.X2 = 5.0125!
        Me.linHour1145.Y1 = 0.6875!
        Me.linHour1145.Y2 = 0.75!
        '
        'linHour13
        '
        Me.linHour13.LineWeight = 1.0!
        Me.linHour13.Name = "linHour13"
        Me.linHour13.X1 = 5.47!
        Me.linHour13.X2 = 5.47!
        Me.linHour13.Y1 = 0.5625!
        Me.linHour13.Y2 = 0.75!
        '
        'linHour1230
        '
        Me.linHour1230.LineWeight = 1.0!
        Me.linHour1230.Name = "linHour1230"
        Me.linHour1230.X1 = 5.2825!
        Me.linHour1230.X2 = 5.2825!
        Me.linHour1230.Y1 = 0.656!
        Me.linHour1230.Y2 = 0.75!
        '
        'linHour1215
        '
        Me.linHour1215.LineWeight = 1.0!
        Me.linHour1215.Name = "linHour1215"
        Me.linHour1215.X1 = 5.1875!
        Me.linHour1215.X2 = 5.1875!
        Me.linHour1215.Y1 = 0.6875!
        Me.linHour1215.Y2 = 0.75!
        '
        'linHour1245
        '
        Me.linHour1245.LineWeight = 1.0!
        Me.linHour1245.Name = "linHour1245"
        Me.linHour1245.X1 = 5.3875!
        Me.linHour1245.X2 = 5.3875!
        Me.linHour1245.Y1 = 0.6875!
        Me.linHour1245.Y2 = 0.75!
        '
        'linHour14
        '
        Me.linHour14.LineWeight = 1.0!
        Me.linHour14.Name = "linHour14"
        Me.linHour14.X1 = 5.845001!
        Me.linHour14.X2 = 5.845001!
        Me.linHour14.Y1 = 0.5625!
        Me.linHour14.Y2 = 0.75!
        '
        'linHour1330
        '
        Me.linHour1330.LineWeight = 1.0!
        Me.linHour1330.Name = "linHour1330"
        Me.linHour1330.X1 = 5.6575!
        Me.linHour1330.X2 = 5.6575!
        Me.linHour1330.Y1 = 0.656!
        Me.linHour1330.Y2 = 0.75!
        '
        'linHour1315
        '
        Me.linHour1315.LineWeight = 1.0!
        Me.linHour1315.Name = "linHour1315"
        Me.linHour1315.X1 = 5.5625!
        Me.linHour1315.X2 = 5.5625!
        Me.linHour1315.Y1 = 0.6875!
        Me.linHour1315.Y2 = 0.75!
        '
        'linHour1345
        '
        Me.linHour1345.LineWeight = 1.0!
        Me.linHour1345.Name = "linHour1345"
        Me.linHour1345.X1 = 5.7625!
        Me.linHour1345.X2 = 5.7625!
        Me.linHour1345.Y1 = 0.6875!
        Me.linHour1345.Y2 = 0.75!
        '
        'linHour15
        '
        Me.linHour15.LineWeight = 1.0!
        Me.linHour15.Name = "linHour15"
        Me.linHour15.X1 = 6.220001!
        Me.linHour15.X2 = 6.220001!
        Me.linHour15.Y1 = 0.5625!
        Me.linHour15.Y2 = 0.75!
        '
        'linHour1430
        '
        Me.linHour1430.LineWeight = 1.0!
        Me.linHour1430.Name = "linHour1430"
        Me.linHour1430.X1 = 6.032501!
        Me.linHour1430.X2 = 6.032501!
        Me.linHour1430.Y1 = 0.656!
        Me.linHour1430.Y2 = 0.75!
        '
        'linHour1415
        '
        Me.linHour1415.LineWeight = 1.0!
        Me.linHour1415.Name = "linHour1415"
        Me.linHour1415.X1 = 5.9375!
        Me.linHour1415.X2 = 5.9375!
        Me.linHour1415.Y1 = 0.6875!
        Me.linHour1415.Y2 = 0.75!
        '
        'linHour1445
        '
        Me.linHour1445.LineWeight = 1.0!
        Me.linHour1445.Name = "linHour1445"
        Me.linHour1445.X1 = 6.1375!
        Me.linHour1445.X2 = 6.1375!
        Me.linHour1445.Y1 = 0.6875!
        Me.linHour1445.Y2 = 0.75!
        '
        'linHour16
        '
        Me.linHour16.LineWeight = 1.0!
        Me.linHour16.Name = "linHour16"
        Me.linHour16.X1 = 6.595001!
        Me.linHour16.X2 = 6.595001!
        Me.linHour16.Y1 = 0.5625!
        Me.linHour16.Y2 = 0.75!
        '
        'linHour1530
        '
        Me.linHour1530.LineWeight = 1.0!
        Me.linHour1530.Name = "linHour1530"
        Me.linHour1530.X1 = 6.407501!
        Me.linHour1530.X2 = 6.407501!
        Me.linHour1530.Y1 = 0.656!
        Me.linHour1530.Y2 = 0.75!
        '
        'linHour1515
        '
        Me.linHour1515.LineWeight = 1.0!
        Me.linHour1515.Name = "linHour1515"
        Me.linHour1515.X1 = 6.3125!
        Me.linHour1515.X2 = 6.3125!
        Me.linHour1515.Y1 = 0.6875!
        Me.linHour1515.Y2 = 0.75!
        '
        'linHour1545
        '
        Me.linHour1545.LineWeight = 1.0!
        Me.linHour1545.Name = "linHour1545"
        Me.linHour1545.X1 = 6.5125!
        Me.linHour1545.X2 = 6.5125!
        Me.linHour1545.Y1 = 0.6875!
        Me.linHour1545.Y2 = 0.75!
        '
        'linHour17
        '
        Me.linHour17.LineWeight = 1.0!
        Me.linHour17.Name = "linHour17"
        Me.linHour17.X1 = 6.97!
        Me.linHour17.X2 = 6.97!
        Me.linHour17.Y1 = 0.5625!
        Me.linHour17.Y2 = 0.75!
        '
        'linHour1630
        '
        Me.linHour1630.LineWeight = 1.0!
        Me.linHour1630.Name = "linHour1630"
        Me.linHour1630.X1 = 6.782501!
        Me.linHour1630.X2 = 6.782501!
        Me.linHour1630.Y1 = 0.656!
        Me.linHour1630.Y2 = 0.75!
        '
        'linHour1615
        '
        Me.linHour1615.LineWeight = 1.0!
        Me.linHour1615.Name = "linHour1615"
        Me.linHour1615.X1 = 6.6875!
        Me.linHour1615.X2 = 6.6875!
        Me.linHour1615.Y1 = 0.6875!
        Me.linHour1615.Y2 = 0.75!
        '
        'linHour1645
        '
        Me.linHour1645.LineWeight = 1.0!
        Me.linHour1645.Name = "linHour1645"
        Me.linHour1645.X1 = 6.8875!
        Me.linHour1645.X2 = 6.8875!
        Me.linHour1645.Y1 = 0.6875!
        Me.linHour1645.Y2 = 0.75!
        '
        'linHour18
        '
        Me.linHour18.LineWeight = 1.0!
        Me.linHour18.Name = "linHour18"
        Me.linHour18.X1 = 7.345!
        Me.linHour18.X2 = 7.345!
        Me.linHour18.Y1 = 0.5625!
        Me.linHour18.Y2 = 0.75!
        '
        'linHour1730
        '
        Me.linHour1730.LineWeight = 1.0!
        Me.linHour1730.Name = "linHour1730"
        Me.linHour1730.X1 = 7.1575!
        Me.linHour1730.X2 = 7.1575!
        Me.linHour1730.Y1 = 0.656!
        Me.linHour1730.Y2 = 0.75!
        '
        'linHour1715
        '
        Me.linHour1715.LineWeight = 1.0!
        Me.linHour1715.Name = "linHour1715"
        Me.linHour1715.X1 = 7.0625!
        Me.linHour1715.X2 = 7.0625!
        Me.linHour1715.Y1 = 0.6875!
        Me.linHour1715.Y2 = 0.75!
        '
        'linHour1745
        '
        Me.linHour1745.LineWeight = 1.0!
        Me.linHour1745.Name = "linHour1745"
        Me.linHour1745.X1 = 7.2625!
        Me.linHour1745.X2 = 7.2625!
        Me.linHour1745.Y1 = 0.6875!
        Me.linHour1745.Y2 = 0.75!
        '
        'linHour19
        '
        Me.linHour19.LineWeight = 1.0!
        Me.linHour19.Name = "linHour19"
        Me.linHour19.X1 = 7.72!
        Me.linHour19.X2 = 7.72!
        Me.linHour19.Y1 = 0.5625!
        Me.linHour19.Y2 = 0.75!
        '
        'linHour1830
        '
        Me.linHour1830.LineWeight = 1.0!
        Me.linHour1830.Name = "linHour1830"
        Me.linHour1830.X1 = 7.5325!
        Me.linHour1830.X2 = 7.5325!
        Me.linHour1830.Y1 = 0.656!
        Me.linHour1830.Y2 = 0.75!
        '
        'linHour1815
        '
        Me.linHour1815.LineWeight = 1.0!
        Me.linHour1815.Name = "linHour1815"
        Me.linHour1815.X1 = 7.4375!
        Me.linHour1815.X2 = 7.4375!
        Me.linHour1815.Y1 = 0.6875!
        Me.linHour1815.Y2 = 0.75!
        '
        'linHour1845
        '
        Me.linHour1845.LineWeight = 1.0!
        Me.linHour1845.Name = "linHour1845"
        Me.linHour1845.X1 = 7.6375!
        Me.linHour1845.X2 = 7.6375!
        Me.linHour1845.Y1 = 0.6875!
        Me.linHour1845.Y2 = 0.75!
        '
        'linHour20
        '
        Me.linHour20.LineWeight = 1.0!
        Me.linHour20.Name = "linHour20"
        Me.linHour20.X1 = 8.095!
        Me.linHour20.X2 = 8.095!
        Me.linHour20.Y1 = 0.5625!
        Me.linHour20.Y2 = 0.75!
        '
        'linHour1930
        '
        Me.linHour1930.LineWeight = 1.0!
        Me.linHour1930.Name = "linHour1930"
        Me.linHour1930.X1 = 7.9075!
        Me.linHour1930.X2 = 7.9075!
        Me.linHour1930.Y1 = 0.656!
        Me.linHour1930.Y2 = 0.75!
        '
        'linHour1915
        '
        Me.linHour1915.LineWeight = 1.0!
        Me.linHour1915.Name = "linHour1915"
        Me.linHour1915.X1 = 7.8125!
        Me.linHour1915.X2 = 7.8125!
        Me.linHour1915.Y1 = 0.6875!
        Me.linHour1915.Y2 = 0.75!
        '
        'linHour1945
        '
        Me.linHour1945.LineWeight = 1.0!
        Me.linHour1945.Name = "linHour1945"
        Me.linHour1945.X1 = 8.0125!
        Me.linHour1945.X2 = 8.0125!
        Me.linHour1945.Y1 = 0.6875!
        Me.linHour1945.Y2 = 0.75!
        '
        'linHour21
        '
        Me.linHour21.LineWeight = 1.0!
        Me.linHour21.Name = "linHour21"
        Me.linHour21.X1 = 8.47!
        Me.linHour21.X2 = 8.47!
        Me.linHour21.Y1 = 0.5625!
        Me.linHour21.Y2 = 0.75!
        '
        'linHour2030
        '
        Me.linHour2030.LineWeight = 1.0!
        Me.linHour2030.Name = "linHour2030"
        Me.linHour2030.X1 = 8.2825!
        Me.linHour2030.X2 = 8.2825!
        Me.linHour2030.Y1 = 0.656!
        Me.linHour2030.Y2 = 0.75!
        '
        'linHour2015
        '
        Me.linHour2015.LineWeight = 1.0!
        Me.linHour2015.Name = "linHour2015"
        Me.linHour2015.X1 = 8.1875!
        Me.linHour2015.X2 = 8.1875!
        Me.linHour2015.Y1 = 0.6875!
        Me.linHour2015.Y2 = 0.75!
        '
        'linHour2045
        '
        Me.linHour2045.LineWeight = 1.0!
        Me.linHour2045.Name = "linHour2045"
        Me.linHour2045.X1 = 8.3875!
        Me.linHour2045.X2 = 8.3875!
        Me.linHour2045.Y1 = 0.6875!
        Me.linHour2045.Y2 = 0.75!
        '
        'linHour22
        '
        Me.linHour22.LineWeight = 1.0!
        Me.linHour22.Name = "linHour22"
        Me.linHour22.X1 = 8.845!
        Me.linHour22.X2 = 8.845!
        Me.linHour22.Y1 = 0.5625!
        Me.linHour22.Y2 = 0.75!
        '
        'linHour2130
        '
        Me.linHour2130.LineWeight = 1.0!
        Me.linHour2130.Name = "linHour2130"
        Me.linHour2130.X1 = 8.6575!
        Me.linHour2130.X2 = 8.6575!
        Me.linHour2130.Y1 = 0.656!
        Me.linHour2130.Y2 = 0.75!
        '
        'linHour2115
        '
        Me.linHour2115.LineWeight = 1.0!
        Me.linHour2115.Name = "linHour2115"
        Me.linHour2115.X1 = 8.5625!
        Me.linHour2115.X2 = 8.5625!
        Me.linHour2115.Y1 = 0.6875!
        Me.linHour2115.Y2 = 0.75!
        '
        'linHour2145
        '
        Me.linHour2145.LineWeight = 1.0!
        Me.linHour2145.Name = "linHour2145"
        Me.linHour2145.X1 = 8.7625!
        Me.linHour2145.X2 = 8.7625!
        Me.linHour2145.Y1 = 0.6875!
        Me.linHour2145.Y2 = 0.75!
        '
        'linHour23
        '
        Me.linHour23.LineWeight = 1.0!
        Me.linHour23.Name = "linHour23"
        Me.linHour23.X1 = 9.22!
        Me.linHour23.X2 = 9.22!
        Me.linHour23.Y1 = 0.5625!
        Me.linHour23.Y2 = 0.75!
        '
        'linHour2230
        '
        Me.linHour2230.LineWeight = 1.0!
        Me.linHour2230.Name = "linHour2230"
        Me.linHour2230.X1 = 9.0325!
        Me.linHour2230.X2 = 9.0325!
        Me.linHour2230.Y1 = 0.656!
        Me.linHour2230.Y2 = 0.75!
        '
        'linHour2215
        '
        Me.linHour2215.LineWeight = 1.0!
        Me.linHour2215.Name = "linHour2215"
        Me.linHour2215.X1 = 8.9375!
        Me.linHour2215.X2 = 8.9375!
        Me.linHour2215.Y1 = 0.6875!
        Me.linHour2215.Y2 = 0.75!
        '
        'linHour2245
        '
        Me.linHour2245.LineWeight = 1.0!
        Me.linHour2245.Name = "linHour2245"
        Me.linHour2245.X1 = 9.1375!
        Me.linHour2245.X2 = 9.1375!
        Me.linHour2245.Y1 = 0.6875!
        Me.linHour2245.Y2 = 0.75!
        '
        'linHour24
        '
        Me.linHour24.LineWeight = 1.0!
        Me.linHour24.Name = "linHour24"
        Me.linHour24.X1 = 9.595!
        Me.linHour24.X2 = 9.595!
        Me.linHour24.Y1 = 0.5625!
        Me.linHour24.Y2 = 0.75!
        '
        'linHour2330
        '
        Me.linHour2330.LineWeight = 1.0!
        Me.linHour2330.Name = "linHour2330"
        Me.linHour2330.X1 = 9.4075!
        Me.linHour2330.X2 = 9.4075!
        Me.linHour2330.Y1 = 0.656!
        Me.linHour2330.Y2 = 0.75!
        '
        'linHour2315
        '
        Me.linHour2315.LineWeight = 1.0!
        Me.linHour2315.Name = "linHour2315"
        Me.linHour2315.X1 = 9.3125!
        Me.linHour2315.X2 = 9.3125!
        Me.linHour2315.Y1 = 0.6875!
        Me.linHour2315.Y2 = 0.75!
        '
        'linHour2345
        '
        Me.linHour2345.LineWeight = 1.0!
        Me.linHour2345.Name = "linHour2345"
        Me.linHour2345.X1 = 9.5125!
        Me.linHour2345.X2 = 9.5125!
        Me.linHour2345.Y1 = 0.6875!
        Me.linHour2345.Y2 = 0.75!
        '
        'linHour0
        '
        Me.linHour0.LineWeight = 1.0!
        Me.linHour0.Name = "linHour0"
        Me.linHour0.X1 = 9.97!
        Me.linHour0.X2 = 9.97!
        Me.linHour0.Y1 = 0.5625!
        Me.linHour0.Y2 = 0.75!
        '
        'linHour2430
        '
        Me.linHour2430.LineWeight = 1.0!
        Me.linHour2430.Name = "linHour2430"
        Me.linHour2430.X1 = 9.7825!
        Me.linHour2430.X2 = 9.7825!
        Me.linHour2430.Y1 = 0.656!
        Me.linHour2430.Y2 = 0.75!
        '
        'linHour2415
        '
        Me.linHour2415.LineWeight = 1.0!
        Me.linHour2415.Name = "linHour2415"
        Me.linHour2415.X1 = 9.6875!
        Me.linHour2415.X2 = 9.6875!
        Me.linHour2415.Y1 = 0.6875!
        Me.linHour2415.Y2 = 0.75!
        '
        'linHour2445
        '
        Me.linHour2445.LineWeight = 1.0!
        Me.linHour2445.Name = "linHour2445"
        Me.linHour2445.X1 = 9.8875!
        Me.linHour2445.X2 = 9.8875!
        Me.linHour2445.Y1 = 0.6875!
        Me.linHour2445.Y2 = 0.75!
        '
        'Line5
        '
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.X1 = 0.0!
        Me.Line5.X2 = 9.97!
        Me.Line5.Y1 = 0.75!
        Me.Line5.Y2 = 0.75!
        '
        'lblHour0
        '
        Me.lblHour0.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblHour0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHour0.HyperLink = Nothing
        Me.lblHour0.Location = CType(resources.GetObject("lblHour0.Location"), System.Drawing.PointF)
        Me.lblHour0.Name = "lblHour0"
        Me.lblHour0.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.lblHour0.Text = "12a"
        '
        'txtTimeZone
        '
        Me.txtTimeZone.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtTimeZone.DistinctField = Nothing
        Me.txtTimeZone.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtTimeZone.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTimeZone.Location = CType(resources.GetObject("txtTimeZone.Location"), System.Drawing.PointF)
        Me.txtTimeZone.Name = "txtTimeZone"
        Me.txtTimeZone.OutputFormat = Nothing
        Me.txtTimeZone.Size = New System.Drawing.SizeF(6.6875!, 0.1875!)
        Me.txtTimeZone.Text = "TimeZone"
        Me.txtTimeZone.Visible = False
        '
        'rsubBook
        '
        Me.rsubBook.CloseBorder = False
        Me.rsubBook.Location = CType(resources.GetObject("rsubBook.Location"), System.Drawing.PointF)
        Me.rsubBook.Name = "rsubBook"
        Me.rsubBook.Report = Nothing
        Me.rsubBook.Size = New System.Drawing.SizeF(10.0625!, 0.375!)
        '
        'Line3
        '
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.0!
        Me.Line3.X2 = 10.0!
        Me.Line3.Y1 = 0.0625!
        Me.Line3.Y2 = 0.0625!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblTELLERA.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTELLERA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Location = CType(resources.GetObject("lblTELLERA.Location"), System.Drawing.PointF)
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Size = New System.Drawing.SizeF(2.0!, 0.1875!)
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportFooterDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Location = CType(resources.GetObject("lblReportFooterDate.Location"), System.Drawing.PointF)
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
        Me.lblReportFooterDate.Text = ""
        '
        'lblPages
        '
        Me.lblPages.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.lblPages.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPages.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Location = CType(resources.GetObject("lblPages.Location"), System.Drawing.PointF)
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Size = New System.Drawing.SizeF(2.3125!, 0.1875!)
        Me.lblPages.Text = "Page"
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtPageNumber.DistinctField = Nothing
        Me.txtPageNumber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPageNumber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPageNumber.Location = CType(resources.GetObject("txtPageNumber.Location"), System.Drawing.PointF)
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.OutputFormat = Nothing
        Me.txtPageNumber.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Visible = False
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.DistinctField = Nothing
        Me.txtNumberOfPages.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumberOfPages.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtNumberOfPages.Location = CType(resources.GetObject("txtNumberOfPages.Location"), System.Drawing.PointF)
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.OutputFormat = Nothing
        Me.txtNumberOfPages.Size = New System.Drawing.SizeF(0.1875!, 0.1875!)
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Visible = False
        '
        'rptBook
        '
        Me.PageSettings.Margins.Bottom = 0.2!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.04167!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghBookingDate)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfBookingDate)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRooms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeZone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ghBookingDate As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBookingDate As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents rsubBook As DataDynamics.ActiveReports.SubReport
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBookingDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblHour1 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour3 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour4 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour5 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour6 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour7 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour8 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour9 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour10 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour11 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour12 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour13 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour14 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour15 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour16 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour17 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour18 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour19 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour20 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour21 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour22 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour23 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblHour24 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblRooms As DataDynamics.ActiveReports.Label
    Friend WithEvents linHour1 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour2 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour130 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour115 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour145 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour3 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour230 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour215 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour245 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour4 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour330 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour315 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour345 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour5 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour430 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour415 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour445 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour6 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour530 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour515 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour545 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour7 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour630 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour615 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour645 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour8 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour730 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour715 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour745 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour9 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour830 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour815 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour845 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour10 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour930 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour915 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour945 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour11 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1030 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1015 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1045 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour12 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1130 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1115 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1145 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour13 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1230 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1215 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1245 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour14 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1330 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1315 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1345 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour15 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1430 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1415 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1445 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour16 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1530 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1515 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1545 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour17 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1630 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1615 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1645 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour18 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1730 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1715 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1745 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour19 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1830 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1815 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1845 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour20 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1930 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1915 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour1945 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour21 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour2030 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour2015 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour2045 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour22 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour2130 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour2115 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour2145 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour23 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour2230 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour2215 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour2245 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour24 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour2330 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour2315 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour2345 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour0 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour2430 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour2415 As DataDynamics.ActiveReports.Line
    Friend WithEvents linHour2445 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblHour0 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtTimeZone As DataDynamics.ActiveReports.TextBox
End Class
