<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptDomainRooms
    Inherits DataDynamics.ActiveReports.ActiveReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptDomainRooms))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.lblCampusDomain = New DataDynamics.ActiveReports.Label
        Me.lblRoom = New DataDynamics.ActiveReports.Label
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.txtDomainDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtRoomDescription = New DataDynamics.ActiveReports.TextBox
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCampusDomain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDomainDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblCampusDomain, Me.lblRoom, Me.Line2})
        Me.PageHeader.Height = 0.8541667!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDomainDescription, Me.txtRoomDescription})
        Me.Detail.Height = 0.21875!
        Me.Detail.Name = "Detail"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.4375!
        Me.PageFooter.Name = "PageFooter"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Location = CType(resources.GetObject("lblCompanyName.Location"), System.Drawing.PointF)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.SizeF(4.75!, 0.25!)
        Me.lblCompanyName.Text = "Northwind Facilities Co."
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblReportTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Location = CType(resources.GetObject("lblReportTitle.Location"), System.Drawing.PointF)
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Size = New System.Drawing.SizeF(2.5625!, 0.25!)
        Me.lblReportTitle.Text = "Domain Rooms"
        '
        'lblCampusDomain
        '
        Me.lblCampusDomain.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampusDomain.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCampusDomain.HyperLink = Nothing
        Me.lblCampusDomain.Location = CType(resources.GetObject("lblCampusDomain.Location"), System.Drawing.PointF)
        Me.lblCampusDomain.Name = "lblCampusDomain"
        Me.lblCampusDomain.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.lblCampusDomain.Text = "Campus Domain"
        Me.lblCampusDomain.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
        '
        'lblRoom
        '
        Me.lblRoom.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRoom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRoom.HyperLink = Nothing
        Me.lblRoom.Location = CType(resources.GetObject("lblRoom.Location"), System.Drawing.PointF)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.lblRoom.Text = "Room"
        Me.lblRoom.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
        '
        'Line2
        '
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 0.0625!
        Me.Line2.X2 = 7.4375!
        Me.Line2.Y1 = 0.8125!
        Me.Line2.Y2 = 0.8125!
        '
        'txtDomainDescription
        '
        Me.txtDomainDescription.DataField = "DomainDescription"
        Me.txtDomainDescription.DistinctField = Nothing
        Me.txtDomainDescription.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtDomainDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDomainDescription.Location = CType(resources.GetObject("txtDomainDescription.Location"), System.Drawing.PointF)
        Me.txtDomainDescription.Name = "txtDomainDescription"
        Me.txtDomainDescription.OutputFormat = Nothing
        Me.txtDomainDescription.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.txtDomainDescription.Text = "DomainDescription"
        '
        'txtRoomDescription
        '
        Me.txtRoomDescription.DataField = "RoomDescription"
        Me.txtRoomDescription.DistinctField = Nothing
        Me.txtRoomDescription.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtRoomDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtRoomDescription.Location = CType(resources.GetObject("txtRoomDescription.Location"), System.Drawing.PointF)
        Me.txtRoomDescription.Name = "txtRoomDescription"
        Me.txtRoomDescription.OutputFormat = Nothing
        Me.txtRoomDescription.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.txtRoomDescription.Text = "RoomDescription"
        '
        'Line3
        '
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.0625!
        Me.Line3.X2 = 7.4375!
        Me.Line3.Y1 = 0.125!
        Me.Line3.Y2 = 0.125!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.lblTELLERA.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTELLERA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Location = CType(resources.GetObject("lblTELLERA.Location"), System.Drawing.PointF)
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Size = New System.Drawing.SizeF(2.625!, 0.1875!)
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
        Me.lblPages.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblPages.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPages.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Location = CType(resources.GetObject("lblPages.Location"), System.Drawing.PointF)
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
        Me.lblPages.Text = "Page"
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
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
        'rptDomainRooms
        '
        Me.PageSettings.Margins.Bottom = 0.15!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.5!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCampusDomain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDomainDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (Components Is Nothing) Then
                Components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCampusDomain As DataDynamics.ActiveReports.Label
    Friend WithEvents lblRoom As DataDynamics.ActiveReports.Label
    Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDomainDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoomDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
End Class
