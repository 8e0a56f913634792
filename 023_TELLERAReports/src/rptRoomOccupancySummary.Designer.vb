<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptRoomOccupancySummary
    Inherits DataDynamics.ActiveReports.ActiveReport
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptRoomOccupancySummary))
    Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
    Me.Detail = New DataDynamics.ActiveReports.Detail()
    Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
    Me.ghDate = New DataDynamics.ActiveReports.GroupHeader()
    Me.gfDate = New DataDynamics.ActiveReports.GroupFooter()
    Me.ghBuildingID = New DataDynamics.ActiveReports.GroupHeader()
    Me.gfBuildingID = New DataDynamics.ActiveReports.GroupFooter()
    Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
    Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
    Me.lblBuilding = New DataDynamics.ActiveReports.Label()
    Me.lblOccupied = New DataDynamics.ActiveReports.Label()
    Me.lblBookedSpace = New DataDynamics.ActiveReports.Label()
    Me.lblRoomType = New DataDynamics.ActiveReports.Label()
    Me.lblWaitCount = New DataDynamics.ActiveReports.Label()
    Me.Label7 = New DataDynamics.ActiveReports.Label()
    Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
    Me.Label8 = New DataDynamics.ActiveReports.Label()
    Me.Label9 = New DataDynamics.ActiveReports.Label()
    Me.Line5 = New DataDynamics.ActiveReports.Line()
    Me.txtDate = New DataDynamics.ActiveReports.TextBox()
    Me.txtBuilding = New DataDynamics.ActiveReports.TextBox()
    Me.txtPercentOccupied = New DataDynamics.ActiveReports.TextBox()
    Me.txtRoomTypeCount = New DataDynamics.ActiveReports.TextBox()
    Me.txtBookedSpaceCount = New DataDynamics.ActiveReports.TextBox()
    Me.txtRoomType = New DataDynamics.ActiveReports.TextBox()
    Me.txtWaitCount = New DataDynamics.ActiveReports.TextBox()
    Me.txtInfoOnlyCount = New DataDynamics.ActiveReports.TextBox()
    Me.txtAvailable = New DataDynamics.ActiveReports.TextBox()
    Me.Label10 = New DataDynamics.ActiveReports.Label()
    Me.txtTotalRoomTypeCount = New DataDynamics.ActiveReports.TextBox()
    Me.txtTotalBookedSpaceCount = New DataDynamics.ActiveReports.TextBox()
    Me.txtTotalPercentOccupied = New DataDynamics.ActiveReports.TextBox()
    Me.txtTotalAvailable = New DataDynamics.ActiveReports.TextBox()
    Me.txtTotalWaitCount = New DataDynamics.ActiveReports.TextBox()
    Me.txtTotalInfoOnlyCount = New DataDynamics.ActiveReports.TextBox()
    Me.Line11 = New DataDynamics.ActiveReports.Line()
    Me.Label11 = New DataDynamics.ActiveReports.Label()
    Me.txtDailyTotalRoomTypeCount = New DataDynamics.ActiveReports.TextBox()
    Me.txtDailyTotalBookedSpaceCount = New DataDynamics.ActiveReports.TextBox()
    Me.txtDailyTotalPercentOccupied = New DataDynamics.ActiveReports.TextBox()
    Me.txtDailyTotalAvailable = New DataDynamics.ActiveReports.TextBox()
    Me.txtDailyTotalWaitCount = New DataDynamics.ActiveReports.TextBox()
    Me.txtDailyTotalInfoOnlyCount = New DataDynamics.ActiveReports.TextBox()
    Me.Line12 = New DataDynamics.ActiveReports.Line()
    Me.Line3 = New DataDynamics.ActiveReports.Line()
    Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
    Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
    Me.lblPages = New DataDynamics.ActiveReports.Label()
    Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
    Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
    CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblBuilding, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblOccupied, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblBookedSpace, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblRoomType, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblWaitCount, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtBuilding, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtPercentOccupied, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtRoomTypeCount, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtBookedSpaceCount, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtRoomType, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtWaitCount, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtInfoOnlyCount, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtTotalRoomTypeCount, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtTotalBookedSpaceCount, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtTotalPercentOccupied, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtTotalAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtTotalWaitCount, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtTotalInfoOnlyCount, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtDailyTotalRoomTypeCount, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtDailyTotalBookedSpaceCount, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtDailyTotalPercentOccupied, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtDailyTotalAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtDailyTotalWaitCount, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtDailyTotalInfoOnlyCount, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
    '
    'PageHeader
    '
    Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblBuilding, Me.lblOccupied, Me.lblBookedSpace, Me.lblRoomType, Me.lblWaitCount, Me.Label7, Me.txtReportComment, Me.Label8, Me.Label9, Me.Line5})
    Me.PageHeader.Height = 0.84375!
    Me.PageHeader.Name = "PageHeader"
    '
    'Detail
    '
    Me.Detail.CanShrink = True
    Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtPercentOccupied, Me.txtRoomTypeCount, Me.txtBookedSpaceCount, Me.txtRoomType, Me.txtWaitCount, Me.txtInfoOnlyCount, Me.txtAvailable})
    Me.Detail.Height = 0.1979167!
    Me.Detail.Name = "Detail"
    '
    'PageFooter
    '
    Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
    Me.PageFooter.Height = 0.3958333!
    Me.PageFooter.Name = "PageFooter"
    '
    'ghDate
    '
    Me.ghDate.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDate})
    Me.ghDate.DataField = "Date"
    Me.ghDate.Height = 0.3333333!
    Me.ghDate.Name = "ghDate"
    '
    'gfDate
    '
    Me.gfDate.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label11, Me.txtDailyTotalRoomTypeCount, Me.txtDailyTotalBookedSpaceCount, Me.txtDailyTotalPercentOccupied, Me.txtDailyTotalAvailable, Me.txtDailyTotalWaitCount, Me.txtDailyTotalInfoOnlyCount, Me.Line12})
    Me.gfDate.Height = 0.3333333!
    Me.gfDate.Name = "gfDate"
    '
    'ghBuildingID
    '
    Me.ghBuildingID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBuilding})
    Me.ghBuildingID.DataField = "BuildingID"
    Me.ghBuildingID.Height = 0.3222222!
    Me.ghBuildingID.Name = "ghBuildingID"
    '
    'gfBuildingID
    '
    Me.gfBuildingID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label10, Me.txtTotalRoomTypeCount, Me.txtTotalBookedSpaceCount, Me.txtTotalPercentOccupied, Me.txtTotalAvailable, Me.txtTotalWaitCount, Me.txtTotalInfoOnlyCount, Me.Line11})
    Me.gfBuildingID.Height = 0.3020833!
    Me.gfBuildingID.Name = "gfBuildingID"
    '
    'lblCompanyName
    '
    Me.lblCompanyName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblCompanyName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.lblCompanyName.HyperLink = Nothing
    Me.lblCompanyName.Location = CType(resources.GetObject("lblCompanyName.Location"), System.Drawing.PointF)
    Me.lblCompanyName.Name = "lblCompanyName"
    Me.lblCompanyName.Size = New System.Drawing.SizeF(3.9375!, 0.25!)
    Me.lblCompanyName.Text = "Northwind Scheduling Company"
    '
    'lblReportTitle
    '
    Me.lblReportTitle.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.lblReportTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblReportTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.lblReportTitle.HyperLink = Nothing
    Me.lblReportTitle.Location = CType(resources.GetObject("lblReportTitle.Location"), System.Drawing.PointF)
    Me.lblReportTitle.Name = "lblReportTitle"
    Me.lblReportTitle.Size = New System.Drawing.SizeF(5.875!, 0.25!)
    Me.lblReportTitle.Text = "Room Occupancy Summary"
    '
    'lblBuilding
    '
    Me.lblBuilding.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
    Me.lblBuilding.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.lblBuilding.HyperLink = Nothing
    Me.lblBuilding.Location = CType(resources.GetObject("lblBuilding.Location"), System.Drawing.PointF)
    Me.lblBuilding.Name = "lblBuilding"
    Me.lblBuilding.Size = New System.Drawing.SizeF(3.125!, 0.1875!)
    Me.lblBuilding.Text = "Building"
    '
    'lblOccupied
    '
    Me.lblOccupied.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.lblOccupied.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
    Me.lblOccupied.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.lblOccupied.HyperLink = Nothing
    Me.lblOccupied.Location = CType(resources.GetObject("lblOccupied.Location"), System.Drawing.PointF)
    Me.lblOccupied.Name = "lblOccupied"
    Me.lblOccupied.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
    Me.lblOccupied.Text = "% Occupied"
    '
    'lblBookedSpace
    '
    Me.lblBookedSpace.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.lblBookedSpace.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
    Me.lblBookedSpace.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.lblBookedSpace.HyperLink = Nothing
    Me.lblBookedSpace.Location = CType(resources.GetObject("lblBookedSpace.Location"), System.Drawing.PointF)
    Me.lblBookedSpace.Name = "lblBookedSpace"
    Me.lblBookedSpace.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
    Me.lblBookedSpace.Text = "Booked Space"
    '
    'lblRoomType
    '
    Me.lblRoomType.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
    Me.lblRoomType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.lblRoomType.HyperLink = Nothing
    Me.lblRoomType.Location = CType(resources.GetObject("lblRoomType.Location"), System.Drawing.PointF)
    Me.lblRoomType.Name = "lblRoomType"
    Me.lblRoomType.Size = New System.Drawing.SizeF(1.4875!, 0.1875!)
    Me.lblRoomType.Text = "Room Type"
    '
    'lblWaitCount
    '
    Me.lblWaitCount.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.lblWaitCount.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
    Me.lblWaitCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.lblWaitCount.HyperLink = Nothing
    Me.lblWaitCount.Location = CType(resources.GetObject("lblWaitCount.Location"), System.Drawing.PointF)
    Me.lblWaitCount.Name = "lblWaitCount"
    Me.lblWaitCount.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
    Me.lblWaitCount.Text = "Wait Count"
    '
    'Label7
    '
    Me.Label7.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
    Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label7.HyperLink = Nothing
    Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
    Me.Label7.Text = "Info Only"
    '
    'txtReportComment
    '
    Me.txtReportComment.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
    Me.txtReportComment.DistinctField = Nothing
    Me.txtReportComment.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtReportComment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtReportComment.Location = CType(resources.GetObject("txtReportComment.Location"), System.Drawing.PointF)
    Me.txtReportComment.Name = "txtReportComment"
    Me.txtReportComment.OutputFormat = Nothing
    Me.txtReportComment.Size = New System.Drawing.SizeF(6.5!, 0.2!)
    Me.txtReportComment.Text = "ReportComment"
    '
    'Label8
    '
    Me.Label8.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
    Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label8.HyperLink = Nothing
    Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.PointF)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
    Me.Label8.Text = "Quantity"
    '
    'Label9
    '
    Me.Label9.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
    Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label9.HyperLink = Nothing
    Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.PointF)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
    Me.Label9.Text = "Available"
    '
    'Line5
    '
    Me.Line5.LineWeight = 1.0!
    Me.Line5.Name = "Line5"
    Me.Line5.X1 = 0.0!
    Me.Line5.X2 = 10.0!
    Me.Line5.Y1 = 0.7875!
    Me.Line5.Y2 = 0.7875!
    '
    'txtDate
    '
    Me.txtDate.DataField = "Date"
    Me.txtDate.DistinctField = Nothing
    Me.txtDate.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
    Me.txtDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtDate.Location = CType(resources.GetObject("txtDate.Location"), System.Drawing.PointF)
    Me.txtDate.Name = "txtDate"
    Me.txtDate.OutputFormat = Nothing
    Me.txtDate.Size = New System.Drawing.SizeF(3.125!, 0.1875!)
    Me.txtDate.Text = "Date"
    '
    'txtBuilding
    '
    Me.txtBuilding.DataField = "Building"
    Me.txtBuilding.DistinctField = Nothing
    Me.txtBuilding.Font = New System.Drawing.Font("Arial", 10.0!)
    Me.txtBuilding.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtBuilding.Location = CType(resources.GetObject("txtBuilding.Location"), System.Drawing.PointF)
    Me.txtBuilding.Name = "txtBuilding"
    Me.txtBuilding.OutputFormat = Nothing
    Me.txtBuilding.Size = New System.Drawing.SizeF(3.125!, 0.1875!)
    Me.txtBuilding.Text = "Building"
    '
    'txtPercentOccupied
    '
    Me.txtPercentOccupied.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtPercentOccupied.DataField = "PercentOccupied"
    Me.txtPercentOccupied.DistinctField = Nothing
    Me.txtPercentOccupied.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtPercentOccupied.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtPercentOccupied.Location = CType(resources.GetObject("txtPercentOccupied.Location"), System.Drawing.PointF)
    Me.txtPercentOccupied.Name = "txtPercentOccupied"
    Me.txtPercentOccupied.OutputFormat = Nothing
    Me.txtPercentOccupied.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
    Me.txtPercentOccupied.Text = "PercentOccupied"
    '
    'txtRoomTypeCount
    '
    Me.txtRoomTypeCount.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtRoomTypeCount.DataField = "RoomTypeCount"
    Me.txtRoomTypeCount.DistinctField = Nothing
    Me.txtRoomTypeCount.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtRoomTypeCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtRoomTypeCount.Location = CType(resources.GetObject("txtRoomTypeCount.Location"), System.Drawing.PointF)
    Me.txtRoomTypeCount.Name = "txtRoomTypeCount"
    Me.txtRoomTypeCount.OutputFormat = Nothing
    Me.txtRoomTypeCount.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
    Me.txtRoomTypeCount.Text = "RoomTypeCount"
    '
    'txtBookedSpaceCount
    '
    Me.txtBookedSpaceCount.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtBookedSpaceCount.DataField = "BookedSpaceCount"
    Me.txtBookedSpaceCount.DistinctField = Nothing
    Me.txtBookedSpaceCount.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtBookedSpaceCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtBookedSpaceCount.Location = CType(resources.GetObject("txtBookedSpaceCount.Location"), System.Drawing.PointF)
    Me.txtBookedSpaceCount.Name = "txtBookedSpaceCount"
    Me.txtBookedSpaceCount.OutputFormat = Nothing
    Me.txtBookedSpaceCount.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
    Me.txtBookedSpaceCount.Text = "BookedSpaceCount"
    '
    'txtRoomType
    '
    Me.txtRoomType.DataField = "RoomType"
    Me.txtRoomType.DistinctField = Nothing
    Me.txtRoomType.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtRoomType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtRoomType.Location = CType(resources.GetObject("txtRoomType.Location"), System.Drawing.PointF)
    Me.txtRoomType.Name = "txtRoomType"
    Me.txtRoomType.OutputFormat = Nothing
    Me.txtRoomType.Size = New System.Drawing.SizeF(1.5!, 0.166!)
    Me.txtRoomType.Text = "RoomType"
    '
    'txtWaitCount
    '
    Me.txtWaitCount.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtWaitCount.CanGrow = False
    Me.txtWaitCount.CanShrink = True
    Me.txtWaitCount.DataField = "WaitCount"
    Me.txtWaitCount.DistinctField = Nothing
    Me.txtWaitCount.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtWaitCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtWaitCount.Location = CType(resources.GetObject("txtWaitCount.Location"), System.Drawing.PointF)
    Me.txtWaitCount.Name = "txtWaitCount"
    Me.txtWaitCount.OutputFormat = Nothing
    Me.txtWaitCount.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
    Me.txtWaitCount.Text = "WaitCount"
    '
    'txtInfoOnlyCount
    '
    Me.txtInfoOnlyCount.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtInfoOnlyCount.DataField = "InfoOnlyCount"
    Me.txtInfoOnlyCount.DistinctField = Nothing
    Me.txtInfoOnlyCount.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtInfoOnlyCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtInfoOnlyCount.Location = CType(resources.GetObject("txtInfoOnlyCount.Location"), System.Drawing.PointF)
    Me.txtInfoOnlyCount.Name = "txtInfoOnlyCount"
    Me.txtInfoOnlyCount.OutputFormat = Nothing
    Me.txtInfoOnlyCount.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
    Me.txtInfoOnlyCount.Text = "InfoOnlyCount"
    '
    'txtAvailable
    '
    Me.txtAvailable.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtAvailable.CanGrow = False
    Me.txtAvailable.CanShrink = True
    Me.txtAvailable.DataField = "Available"
    Me.txtAvailable.DistinctField = Nothing
    Me.txtAvailable.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtAvailable.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtAvailable.Location = CType(resources.GetObject("txtAvailable.Location"), System.Drawing.PointF)
    Me.txtAvailable.Name = "txtAvailable"
    Me.txtAvailable.OutputFormat = Nothing
    Me.txtAvailable.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
    Me.txtAvailable.Text = "Available"
    '
    'Label10
    '
    Me.Label10.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label10.HyperLink = Nothing
    Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.PointF)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.SizeF(1.4875!, 0.1875!)
    Me.Label10.Text = "Total"
    '
    'txtTotalRoomTypeCount
    '
    Me.txtTotalRoomTypeCount.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtTotalRoomTypeCount.DataField = "RoomTypeCount"
    Me.txtTotalRoomTypeCount.DistinctField = Nothing
    Me.txtTotalRoomTypeCount.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtTotalRoomTypeCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtTotalRoomTypeCount.Location = CType(resources.GetObject("txtTotalRoomTypeCount.Location"), System.Drawing.PointF)
    Me.txtTotalRoomTypeCount.Name = "txtTotalRoomTypeCount"
    Me.txtTotalRoomTypeCount.OutputFormat = Nothing
    Me.txtTotalRoomTypeCount.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
    Me.txtTotalRoomTypeCount.SummaryGroup = "ghBuildingID"
    Me.txtTotalRoomTypeCount.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
    Me.txtTotalRoomTypeCount.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
    Me.txtTotalRoomTypeCount.Text = "RoomTypeCount"
    '
    'txtTotalBookedSpaceCount
    '
    Me.txtTotalBookedSpaceCount.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtTotalBookedSpaceCount.DataField = "BookedSpaceCount"
    Me.txtTotalBookedSpaceCount.DistinctField = Nothing
    Me.txtTotalBookedSpaceCount.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtTotalBookedSpaceCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtTotalBookedSpaceCount.Location = CType(resources.GetObject("txtTotalBookedSpaceCount.Location"), System.Drawing.PointF)
    Me.txtTotalBookedSpaceCount.Name = "txtTotalBookedSpaceCount"
    Me.txtTotalBookedSpaceCount.OutputFormat = Nothing
    Me.txtTotalBookedSpaceCount.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
    Me.txtTotalBookedSpaceCount.SummaryGroup = "ghBuildingID"
    Me.txtTotalBookedSpaceCount.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
    Me.txtTotalBookedSpaceCount.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
    Me.txtTotalBookedSpaceCount.Text = "BookedSpaceCount"
    '
    'txtTotalPercentOccupied
    '
    Me.txtTotalPercentOccupied.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtTotalPercentOccupied.DistinctField = Nothing
    Me.txtTotalPercentOccupied.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtTotalPercentOccupied.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtTotalPercentOccupied.Location = CType(resources.GetObject("txtTotalPercentOccupied.Location"), System.Drawing.PointF)
    Me.txtTotalPercentOccupied.Name = "txtTotalPercentOccupied"
    Me.txtTotalPercentOccupied.OutputFormat = Nothing
    Me.txtTotalPercentOccupied.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
    Me.txtTotalPercentOccupied.Text = "PercentOccupied"
    '
    'txtTotalAvailable
    '
    Me.txtTotalAvailable.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtTotalAvailable.CanGrow = False
    Me.txtTotalAvailable.CanShrink = True
    Me.txtTotalAvailable.DataField = "Available"
    Me.txtTotalAvailable.DistinctField = Nothing
    Me.txtTotalAvailable.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtTotalAvailable.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtTotalAvailable.Location = CType(resources.GetObject("txtTotalAvailable.Location"), System.Drawing.PointF)
    Me.txtTotalAvailable.Name = "txtTotalAvailable"
    Me.txtTotalAvailable.OutputFormat = Nothing
    Me.txtTotalAvailable.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
    Me.txtTotalAvailable.SummaryGroup = "ghBuildingID"
    Me.txtTotalAvailable.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
    Me.txtTotalAvailable.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
    Me.txtTotalAvailable.Text = "Available"
    '
    'txtTotalWaitCount
    '
    Me.txtTotalWaitCount.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtTotalWaitCount.CanGrow = False
    Me.txtTotalWaitCount.CanShrink = True
    Me.txtTotalWaitCount.DataField = "WaitCount"
    Me.txtTotalWaitCount.DistinctField = Nothing
    Me.txtTotalWaitCount.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtTotalWaitCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtTotalWaitCount.Location = CType(resources.GetObject("txtTotalWaitCount.Location"), System.Drawing.PointF)
    Me.txtTotalWaitCount.Name = "txtTotalWaitCount"
    Me.txtTotalWaitCount.OutputFormat = Nothing
    Me.txtTotalWaitCount.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
    Me.txtTotalWaitCount.SummaryGroup = "ghBuildingID"
    Me.txtTotalWaitCount.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
    Me.txtTotalWaitCount.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
    Me.txtTotalWaitCount.Text = "WaitCount"
    '
    'txtTotalInfoOnlyCount
    '
    Me.txtTotalInfoOnlyCount.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtTotalInfoOnlyCount.DataField = "InfoOnlyCount"
    Me.txtTotalInfoOnlyCount.DistinctField = Nothing
    Me.txtTotalInfoOnlyCount.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtTotalInfoOnlyCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtTotalInfoOnlyCount.Location = CType(resources.GetObject("txtTotalInfoOnlyCount.Location"), System.Drawing.PointF)
    Me.txtTotalInfoOnlyCount.Name = "txtTotalInfoOnlyCount"
    Me.txtTotalInfoOnlyCount.OutputFormat = Nothing
    Me.txtTotalInfoOnlyCount.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
    Me.txtTotalInfoOnlyCount.SummaryGroup = "ghBuildingID"
    Me.txtTotalInfoOnlyCount.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
    Me.txtTotalInfoOnlyCount.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
    Me.txtTotalInfoOnlyCount.Text = "InfoOnlyCount"
    '
    'Line11
    '
    Me.Line11.LineWeight = 1.0!
    Me.Line11.Name = "Line11"
    Me.Line11.X1 = 4.75!
    Me.Line11.X2 = 9.9375!
    Me.Line11.Y1 = 0.0625!
    Me.Line11.Y2 = 0.0625!
    '
    'Label11
    '
    Me.Label11.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.Label11.HyperLink = Nothing
    Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.PointF)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.SizeF(1.4875!, 0.1875!)
    Me.Label11.Text = "Daily Total"
    '
    'txtDailyTotalRoomTypeCount
    '
    Me.txtDailyTotalRoomTypeCount.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtDailyTotalRoomTypeCount.DataField = "RoomTypeCount"
    Me.txtDailyTotalRoomTypeCount.DistinctField = Nothing
    Me.txtDailyTotalRoomTypeCount.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtDailyTotalRoomTypeCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtDailyTotalRoomTypeCount.Location = CType(resources.GetObject("txtDailyTotalRoomTypeCount.Location"), System.Drawing.PointF)
    Me.txtDailyTotalRoomTypeCount.Name = "txtDailyTotalRoomTypeCount"
    Me.txtDailyTotalRoomTypeCount.OutputFormat = Nothing
    Me.txtDailyTotalRoomTypeCount.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
    Me.txtDailyTotalRoomTypeCount.SummaryGroup = "ghDate"
    Me.txtDailyTotalRoomTypeCount.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
    Me.txtDailyTotalRoomTypeCount.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
    Me.txtDailyTotalRoomTypeCount.Text = "RoomTypeCount"
    '
    'txtDailyTotalBookedSpaceCount
    '
    Me.txtDailyTotalBookedSpaceCount.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtDailyTotalBookedSpaceCount.DataField = "BookedSpaceCount"
    Me.txtDailyTotalBookedSpaceCount.DistinctField = Nothing
    Me.txtDailyTotalBookedSpaceCount.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtDailyTotalBookedSpaceCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtDailyTotalBookedSpaceCount.Location = CType(resources.GetObject("txtDailyTotalBookedSpaceCount.Location"), System.Drawing.PointF)
    Me.txtDailyTotalBookedSpaceCount.Name = "txtDailyTotalBookedSpaceCount"
    Me.txtDailyTotalBookedSpaceCount.OutputFormat = Nothing
    Me.txtDailyTotalBookedSpaceCount.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
    Me.txtDailyTotalBookedSpaceCount.SummaryGroup = "ghDate"
    Me.txtDailyTotalBookedSpaceCount.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
    Me.txtDailyTotalBookedSpaceCount.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
    Me.txtDailyTotalBookedSpaceCount.Text = "BookedSpaceCount"
    '
    'txtDailyTotalPercentOccupied
    '
    Me.txtDailyTotalPercentOccupied.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtDailyTotalPercentOccupied.DataField = "PercentOccupied"
    Me.txtDailyTotalPercentOccupied.DistinctField = Nothing
    Me.txtDailyTotalPercentOccupied.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtDailyTotalPercentOccupied.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtDailyTotalPercentOccupied.Location = CType(resources.GetObject("txtDailyTotalPercentOccupied.Location"), System.Drawing.PointF)
    Me.txtDailyTotalPercentOccupied.Name = "txtDailyTotalPercentOccupied"
    Me.txtDailyTotalPercentOccupied.OutputFormat = Nothing
    Me.txtDailyTotalPercentOccupied.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
    Me.txtDailyTotalPercentOccupied.SummaryFunc = DataDynamics.ActiveReports.SummaryFunc.Avg
    Me.txtDailyTotalPercentOccupied.SummaryGroup = "ghDate"
    Me.txtDailyTotalPercentOccupied.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
    Me.txtDailyTotalPercentOccupied.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
    Me.txtDailyTotalPercentOccupied.Text = "PercentOccupied"
    '
    'txtDailyTotalAvailable
    '
    Me.txtDailyTotalAvailable.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtDailyTotalAvailable.CanGrow = False
    Me.txtDailyTotalAvailable.CanShrink = True
    Me.txtDailyTotalAvailable.DataField = "Available"
    Me.txtDailyTotalAvailable.DistinctField = Nothing
    Me.txtDailyTotalAvailable.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtDailyTotalAvailable.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtDailyTotalAvailable.Location = CType(resources.GetObject("txtDailyTotalAvailable.Location"), System.Drawing.PointF)
    Me.txtDailyTotalAvailable.Name = "txtDailyTotalAvailable"
    Me.txtDailyTotalAvailable.OutputFormat = Nothing
    Me.txtDailyTotalAvailable.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
    Me.txtDailyTotalAvailable.SummaryGroup = "ghDate"
    Me.txtDailyTotalAvailable.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
    Me.txtDailyTotalAvailable.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
    Me.txtDailyTotalAvailable.Text = "Available"
    '
    'txtDailyTotalWaitCount
    '
    Me.txtDailyTotalWaitCount.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtDailyTotalWaitCount.CanGrow = False
    Me.txtDailyTotalWaitCount.CanShrink = True
    Me.txtDailyTotalWaitCount.DataField = "WaitCount"
    Me.txtDailyTotalWaitCount.DistinctField = Nothing
    Me.txtDailyTotalWaitCount.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtDailyTotalWaitCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtDailyTotalWaitCount.Location = CType(resources.GetObject("txtDailyTotalWaitCount.Location"), System.Drawing.PointF)
    Me.txtDailyTotalWaitCount.Name = "txtDailyTotalWaitCount"
    Me.txtDailyTotalWaitCount.OutputFormat = Nothing
    Me.txtDailyTotalWaitCount.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
    Me.txtDailyTotalWaitCount.SummaryGroup = "ghDate"
    Me.txtDailyTotalWaitCount.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
    Me.txtDailyTotalWaitCount.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
    Me.txtDailyTotalWaitCount.Text = "WaitCount"
    '
    'txtDailyTotalInfoOnlyCount
    '
    Me.txtDailyTotalInfoOnlyCount.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
    Me.txtDailyTotalInfoOnlyCount.DataField = "InfoOnlyCount"
    Me.txtDailyTotalInfoOnlyCount.DistinctField = Nothing
    Me.txtDailyTotalInfoOnlyCount.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtDailyTotalInfoOnlyCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
    Me.txtDailyTotalInfoOnlyCount.Location = CType(resources.GetObject("txtDailyTotalInfoOnlyCount.Location"), System.Drawing.PointF)
    Me.txtDailyTotalInfoOnlyCount.Name = "txtDailyTotalInfoOnlyCount"
    Me.txtDailyTotalInfoOnlyCount.OutputFormat = Nothing
    Me.txtDailyTotalInfoOnlyCount.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
    Me.txtDailyTotalInfoOnlyCount.SummaryGroup = "ghDate"
    Me.txtDailyTotalInfoOnlyCount.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
    Me.txtDailyTotalInfoOnlyCount.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
    Me.txtDailyTotalInfoOnlyCount.Text = "InfoOnlyCount"
    '
    'Line12
    '
    Me.Line12.LineWeight = 1.0!
    Me.Line12.Name = "Line12"
    Me.Line12.X1 = 4.75!
    Me.Line12.X2 = 9.9375!
    Me.Line12.Y1 = 0.0625!
    Me.Line12.Y2 = 0.0625!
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
    'rptRoomOccupancySummary
    '
    Me.PageSettings.Margins.Bottom = 0.2!
    Me.PageSettings.Margins.Left = 0.5!
    Me.PageSettings.Margins.Right = 0.4!
    Me.PageSettings.Margins.Top = 0.2!
    Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
    Me.PageSettings.PaperHeight = 11.0!
    Me.PageSettings.PaperWidth = 8.5!
    Me.PrintWidth = 10.0!
    Me.Sections.Add(Me.PageHeader)
    Me.Sections.Add(Me.ghDate)
    Me.Sections.Add(Me.ghBuildingID)
    Me.Sections.Add(Me.Detail)
    Me.Sections.Add(Me.gfBuildingID)
    Me.Sections.Add(Me.gfDate)
    Me.Sections.Add(Me.PageFooter)
    CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblBuilding, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblOccupied, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblBookedSpace, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblRoomType, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblWaitCount, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtBuilding, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtPercentOccupied, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtRoomTypeCount, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtBookedSpaceCount, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtRoomType, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtWaitCount, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtInfoOnlyCount, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtAvailable, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtTotalRoomTypeCount, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtTotalBookedSpaceCount, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtTotalPercentOccupied, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtTotalAvailable, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtTotalWaitCount, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtTotalInfoOnlyCount, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtDailyTotalRoomTypeCount, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtDailyTotalBookedSpaceCount, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtDailyTotalPercentOccupied, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtDailyTotalAvailable, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtDailyTotalWaitCount, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtDailyTotalInfoOnlyCount, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()

  End Sub

#Region "Allow user to enable / disable EventHandlers"
  Friend WithEvents ghDate As DataDynamics.ActiveReports.GroupHeader
  Friend WithEvents gfDate As DataDynamics.ActiveReports.GroupFooter
  Friend WithEvents ghBuildingID As DataDynamics.ActiveReports.GroupHeader
  Friend WithEvents gfBuildingID As DataDynamics.ActiveReports.GroupFooter
  Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
  Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
  Friend WithEvents lblBuilding As DataDynamics.ActiveReports.Label
  Friend WithEvents lblOccupied As DataDynamics.ActiveReports.Label
  Friend WithEvents lblBookedSpace As DataDynamics.ActiveReports.Label
  Friend WithEvents lblRoomType As DataDynamics.ActiveReports.Label
  Friend WithEvents lblWaitCount As DataDynamics.ActiveReports.Label
  Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
  Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
  Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
  Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
  Friend WithEvents txtPercentOccupied As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtRoomTypeCount As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtBookedSpaceCount As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtRoomType As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtWaitCount As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtInfoOnlyCount As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtAvailable As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
  Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
  Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
  Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
  Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
  Friend WithEvents txtDailyTotalRoomTypeCount As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtDailyTotalBookedSpaceCount As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtDailyTotalPercentOccupied As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtDailyTotalAvailable As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtDailyTotalWaitCount As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtDailyTotalInfoOnlyCount As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Line12 As DataDynamics.ActiveReports.Line
  Friend WithEvents txtBuilding As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
  Friend WithEvents txtTotalRoomTypeCount As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtTotalBookedSpaceCount As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtTotalPercentOccupied As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtTotalAvailable As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtTotalWaitCount As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtTotalInfoOnlyCount As DataDynamics.ActiveReports.TextBox
  Friend WithEvents Line11 As DataDynamics.ActiveReports.Line
#End Region

End Class
