<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptServiceOrderSchedule
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Me.Components IsNot Nothing Then
            Me.Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer... 
    'Do not modify it using the code editor.
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptServiceOrderSchedule))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.lblGroup = New DataDynamics.ActiveReports.Label()
        Me.lblEvent = New DataDynamics.ActiveReports.Label()
        Me.lblLocation = New DataDynamics.ActiveReports.Label()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.lblStatus = New DataDynamics.ActiveReports.Label()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.Line5 = New DataDynamics.ActiveReports.Line()
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
        Me.lblEst = New DataDynamics.ActiveReports.Label()
        Me.Label9 = New DataDynamics.ActiveReports.Label()
        Me.lblSOID = New DataDynamics.ActiveReports.Label()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        Me.lblFooterLabel2 = New DataDynamics.ActiveReports.Label()
        Me.ghCategory = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtCategoryDescription = New DataDynamics.ActiveReports.TextBox()
        Me.gfCategory = New DataDynamics.ActiveReports.GroupFooter()
        Me.DateHeading = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtBookingDate = New DataDynamics.ActiveReports.TextBox()
        Me.subHolidays = New DataDynamics.ActiveReports.SubReport()
        Me.gfDate = New DataDynamics.ActiveReports.GroupFooter()
        Me.ghBookingDate1 = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfBookingDate1 = New DataDynamics.ActiveReports.GroupFooter()
        Me.ghSOID = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtSOStartTime = New DataDynamics.ActiveReports.TextBox()
        Me.txtSetup = New DataDynamics.ActiveReports.TextBox()
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox()
        Me.txtLocation = New DataDynamics.ActiveReports.TextBox()
        Me.txtSOEndTime = New DataDynamics.ActiveReports.TextBox()
        Me.txtServeTypeDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox()
        Me.txtStatusDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtBookingID = New DataDynamics.ActiveReports.TextBox()
        Me.txtReservationID = New DataDynamics.ActiveReports.TextBox()
        Me.txtEstimatedCount = New DataDynamics.ActiveReports.TextBox()
        Me.txtGuaranteedCount = New DataDynamics.ActiveReports.TextBox()
        Me.txtSOID = New DataDynamics.ActiveReports.TextBox()
        Me.txtContact = New DataDynamics.ActiveReports.TextBox()
        Me.txtPhone = New DataDynamics.ActiveReports.TextBox()
        Me.txtAltContact = New DataDynamics.ActiveReports.TextBox()
        Me.txtAltPhone = New DataDynamics.ActiveReports.TextBox()
        Me.SubReport_UDFs = New DataDynamics.ActiveReports.SubReport()
        Me.SubReport_Notes = New DataDynamics.ActiveReports.SubReport()
        Me.txtEventCoordinator = New DataDynamics.ActiveReports.TextBox()
        Me.gfSOID = New DataDynamics.ActiveReports.GroupFooter()
        CType(Me.lblCompanyName,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblReportTitle,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblGroup,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblEvent,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblLocation,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label6,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblStatus,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label7,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtReportComment,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblEst,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label9,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblSOID,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblTELLERA,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblReportFooterDate,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblPages,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtPageNumber,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtNumberOfPages,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.lblFooterLabel2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtCategoryDescription,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtBookingDate,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtSOStartTime,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtSetup,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtEventName,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtLocation,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtSOEndTime,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtServeTypeDescription,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtGroupName,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtStatusDescription,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtBookingID,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtReservationID,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtEstimatedCount,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtGuaranteedCount,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtSOID,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtContact,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtPhone,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtAltContact,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtAltPhone,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtEventCoordinator,System.ComponentModel.ISupportInitialize).BeginInit
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.Label2, Me.lblGroup, Me.lblEvent, Me.lblLocation, Me.Label6, Me.lblStatus, Me.Label7, Me.Line5, Me.txtReportComment, Me.lblEst, Me.Label9, Me.lblSOID})
        Me.PageHeader.Height = 0.90625!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblCompanyName.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblCompanyName.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblCompanyName.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblCompanyName.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Location = CType(resources.GetObject("lblCompanyName.Location"),System.Drawing.PointF)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.SizeF(3.9375!, 0.25!)
        Me.lblCompanyName.Text = "Northwind Traders"
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblReportTitle.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportTitle.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportTitle.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportTitle.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportTitle.Font = New System.Drawing.Font("Arial", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Location = CType(resources.GetObject("lblReportTitle.Location"),System.Drawing.PointF)
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Size = New System.Drawing.SizeF(5.875!, 0.25!)
        Me.lblReportTitle.Text = "Service Order Schedule"
        '
        'Label2
        '
        Me.Label2.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"),System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.55!, 0.1875!)
        Me.Label2.Text = "Start"
        '
        'lblGroup
        '
        Me.lblGroup.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGroup.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGroup.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGroup.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGroup.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Location = CType(resources.GetObject("lblGroup.Location"),System.Drawing.PointF)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.SizeF(1.975!, 0.1875!)
        Me.lblGroup.Text = "Group"
        '
        'lblEvent
        '
        Me.lblEvent.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEvent.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEvent.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEvent.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEvent.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.lblEvent.HyperLink = Nothing
        Me.lblEvent.Location = CType(resources.GetObject("lblEvent.Location"),System.Drawing.PointF)
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Size = New System.Drawing.SizeF(1.3!, 0.1875!)
        Me.lblEvent.Text = "Service / Setup "
        '
        'lblLocation
        '
        Me.lblLocation.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblLocation.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblLocation.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblLocation.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblLocation.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.lblLocation.HyperLink = Nothing
        Me.lblLocation.Location = CType(resources.GetObject("lblLocation.Location"),System.Drawing.PointF)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.SizeF(1.6!, 0.1875!)
        Me.lblLocation.Text = "Location / Event"
        '
        'Label6
        '
        Me.Label6.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.Label6.HyperLink = Nothing
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"),System.Drawing.PointF)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(0.55!, 0.1875!)
        Me.Label6.Text = "End"
        '
        'lblStatus
        '
        Me.lblStatus.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblStatus.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblStatus.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblStatus.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.lblStatus.HyperLink = Nothing
        Me.lblStatus.Location = CType(resources.GetObject("lblStatus.Location"),System.Drawing.PointF)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.SizeF(1.150001!, 0.1875!)
        Me.lblStatus.Text = "Status / EC"
        '
        'Label7
        '
        Me.Label7.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"),System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(0.5354176!, 0.2875001!)
        Me.Label7.Text = "Res ID    Book ID"
        '
        'Line5
        '
        Me.Line5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.LineWeight = 1!
        Me.Line5.Name = "Line5"
        Me.Line5.X1 = 0!
        Me.Line5.X2 = 10!
        Me.Line5.Y1 = 0.8819444!
        Me.Line5.Y2 = 0.8819444!
        '
        'txtReportComment
        '
        Me.txtReportComment.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtReportComment.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReportComment.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReportComment.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReportComment.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReportComment.DistinctField = Nothing
        Me.txtReportComment.Font = New System.Drawing.Font("Arial", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReportComment.Location = CType(resources.GetObject("txtReportComment.Location"),System.Drawing.PointF)
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.OutputFormat = Nothing
        Me.txtReportComment.Size = New System.Drawing.SizeF(6.5!, 0.2!)
        Me.txtReportComment.Text = "ReportComment"
        '
        'lblEst
        '
        Me.lblEst.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblEst.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEst.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEst.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEst.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblEst.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.lblEst.HyperLink = Nothing
        Me.lblEst.Location = CType(resources.GetObject("lblEst.Location"),System.Drawing.PointF)
        Me.lblEst.Name = "lblEst"
        Me.lblEst.Size = New System.Drawing.SizeF(0.5500001!, 0.1875!)
        Me.lblEst.Text = "Estimate"
        '
        'Label9
        '
        Me.Label9.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label9.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.Label9.HyperLink = Nothing
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"),System.Drawing.PointF)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.SizeF(0.6645837!, 0.1875!)
        Me.Label9.Text = "Guarantee"
        '
        'lblSOID
        '
        Me.lblSOID.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblSOID.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblSOID.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblSOID.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblSOID.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblSOID.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.lblSOID.HyperLink = Nothing
        Me.lblSOID.Location = CType(resources.GetObject("lblSOID.Location"),System.Drawing.PointF)
        Me.lblSOID.Name = "lblSOID"
        Me.lblSOID.Size = New System.Drawing.SizeF(0.5354176!, 0.1875!)
        Me.lblSOID.Text = "SO ID"
        '
        'Detail
        '
        Me.Detail.CanShrink = true
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Height = 0!
        Me.Detail.Name = "Detail"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages, Me.lblFooterLabel2})
        Me.PageFooter.Height = 0.59375!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.LineWeight = 1!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0!
        Me.Line3.X2 = 10!
        Me.Line3.Y1 = 0.2604167!
        Me.Line3.Y2 = 0.2604167!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.lblTELLERA.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTELLERA.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTELLERA.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTELLERA.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTELLERA.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Location = CType(resources.GetObject("lblTELLERA.Location"),System.Drawing.PointF)
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Size = New System.Drawing.SizeF(2!, 0.1875!)
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportFooterDate.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportFooterDate.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportFooterDate.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportFooterDate.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Location = CType(resources.GetObject("lblReportFooterDate.Location"),System.Drawing.PointF)
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
        Me.lblReportFooterDate.Text = ""
        '
        'lblPages
        '
        Me.lblPages.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblPages.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPages.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPages.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPages.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPages.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Location = CType(resources.GetObject("lblPages.Location"),System.Drawing.PointF)
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Size = New System.Drawing.SizeF(2.3125!, 0.1875!)
        Me.lblPages.Text = "Page"
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtPageNumber.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageNumber.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageNumber.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageNumber.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPageNumber.DistinctField = Nothing
        Me.txtPageNumber.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPageNumber.Location = CType(resources.GetObject("txtPageNumber.Location"),System.Drawing.PointF)
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.OutputFormat = Nothing
        Me.txtPageNumber.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Visible = false
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNumberOfPages.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNumberOfPages.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNumberOfPages.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNumberOfPages.DistinctField = Nothing
        Me.txtNumberOfPages.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumberOfPages.Location = CType(resources.GetObject("txtNumberOfPages.Location"),System.Drawing.PointF)
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.OutputFormat = Nothing
        Me.txtNumberOfPages.Size = New System.Drawing.SizeF(0.1875!, 0.1875!)
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Visible = false
        '
        'lblFooterLabel2
        '
        Me.lblFooterLabel2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblFooterLabel2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblFooterLabel2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblFooterLabel2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblFooterLabel2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Italic)
        Me.lblFooterLabel2.HyperLink = Nothing
        Me.lblFooterLabel2.Location = CType(resources.GetObject("lblFooterLabel2.Location"),System.Drawing.PointF)
        Me.lblFooterLabel2.Name = "lblFooterLabel2"
        Me.lblFooterLabel2.Size = New System.Drawing.SizeF(4.125!, 0.1875!)
        Me.lblFooterLabel2.Text = "* Indicates item changed within x days"
        Me.lblFooterLabel2.Visible = false
        '
        'ghCategory
        '
        Me.ghCategory.CanShrink = true
        Me.ghCategory.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCategoryDescription})
        Me.ghCategory.DataField = "CategoryDescription"
        Me.ghCategory.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.ghCategory.Height = 0.21875!
        Me.ghCategory.Name = "ghCategory"
        Me.ghCategory.NewPage = DataDynamics.ActiveReports.NewPage.Before
        Me.ghCategory.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPageIncludeNoDetail
        '
        'txtCategoryDescription
        '
        Me.txtCategoryDescription.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtCategoryDescription.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtCategoryDescription.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtCategoryDescription.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtCategoryDescription.DataField = "CategoryDescription"
        Me.txtCategoryDescription.DistinctField = Nothing
        Me.txtCategoryDescription.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtCategoryDescription.Location = CType(resources.GetObject("txtCategoryDescription.Location"),System.Drawing.PointF)
        Me.txtCategoryDescription.Name = "txtCategoryDescription"
        Me.txtCategoryDescription.OutputFormat = Nothing
        Me.txtCategoryDescription.Size = New System.Drawing.SizeF(1.764583!, 0.166!)
        Me.txtCategoryDescription.Text = "CategoryDescription"
        Me.txtCategoryDescription.Visible = false
        '
        'gfCategory
        '
        Me.gfCategory.CanShrink = true
        Me.gfCategory.Height = 0!
        Me.gfCategory.Name = "gfCategory"
        '
        'DateHeading
        '
        Me.DateHeading.CanShrink = true
        Me.DateHeading.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBookingDate, Me.subHolidays})
        Me.DateHeading.DataField = "BookingDate"
        Me.DateHeading.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.DateHeading.Height = 0.4270833!
        Me.DateHeading.Name = "DateHeading"
        Me.DateHeading.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPageIncludeNoDetail
        '
        'txtBookingDate
        '
        Me.txtBookingDate.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBookingDate.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBookingDate.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBookingDate.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBookingDate.DataField = "BookingDate"
        Me.txtBookingDate.DistinctField = Nothing
        Me.txtBookingDate.Font = New System.Drawing.Font("Arial", 10!, System.Drawing.FontStyle.Bold)
        Me.txtBookingDate.Location = CType(resources.GetObject("txtBookingDate.Location"),System.Drawing.PointF)
        Me.txtBookingDate.Name = "txtBookingDate"
        Me.txtBookingDate.OutputFormat = Nothing
        Me.txtBookingDate.Size = New System.Drawing.SizeF(3.125!, 0.1875!)
        Me.txtBookingDate.Text = "BookingDate"
        '
        'subHolidays
        '
        Me.subHolidays.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.subHolidays.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.subHolidays.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.subHolidays.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.subHolidays.CloseBorder = false
        Me.subHolidays.Location = CType(resources.GetObject("subHolidays.Location"),System.Drawing.PointF)
        Me.subHolidays.Name = "subHolidays"
        Me.subHolidays.Report = Nothing
        Me.subHolidays.Size = New System.Drawing.SizeF(3.125!, 0.166!)
        '
        'gfDate
        '
        Me.gfDate.CanShrink = true
        Me.gfDate.Height = 0!
        Me.gfDate.Name = "gfDate"
        Me.gfDate.Visible = false
        '
        'ghBookingDate1
        '
        Me.ghBookingDate1.DataField = "BookingDate"
        Me.ghBookingDate1.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.ghBookingDate1.Height = 0.0625!
        Me.ghBookingDate1.Name = "ghBookingDate1"
        Me.ghBookingDate1.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPageIncludeNoDetail
        '
        'gfBookingDate1
        '
        Me.gfBookingDate1.Height = 0!
        Me.gfBookingDate1.Name = "gfBookingDate1"
        '
        'ghSOID
        '
        Me.ghSOID.CanShrink = true
        Me.ghSOID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtSOStartTime, Me.txtSetup, Me.txtEventName, Me.txtLocation, Me.txtSOEndTime, Me.txtServeTypeDescription, Me.txtGroupName, Me.txtStatusDescription, Me.txtBookingID, Me.txtReservationID, Me.txtEstimatedCount, Me.txtGuaranteedCount, Me.txtSOID, Me.txtContact, Me.txtPhone, Me.txtAltContact, Me.txtAltPhone, Me.SubReport_UDFs, Me.SubReport_Notes, Me.txtEventCoordinator})
        Me.ghSOID.DataField = "SOID"
        Me.ghSOID.Height = 0.8854167!
        Me.ghSOID.Name = "ghSOID"
        '
        'txtSOStartTime
        '
        Me.txtSOStartTime.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtSOStartTime.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSOStartTime.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSOStartTime.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSOStartTime.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSOStartTime.DataField = "SOStartTime"
        Me.txtSOStartTime.DistinctField = Nothing
        Me.txtSOStartTime.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtSOStartTime.Location = CType(resources.GetObject("txtSOStartTime.Location"),System.Drawing.PointF)
        Me.txtSOStartTime.Name = "txtSOStartTime"
        Me.txtSOStartTime.OutputFormat = Nothing
        Me.txtSOStartTime.Size = New System.Drawing.SizeF(0.55!, 0.166!)
        Me.txtSOStartTime.Text = "SOStartTime"
        '
        'txtSetup
        '
        Me.txtSetup.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSetup.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSetup.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSetup.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSetup.DataField = "SetupTypeandCount"
        Me.txtSetup.DistinctField = Nothing
        Me.txtSetup.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtSetup.Location = CType(resources.GetObject("txtSetup.Location"),System.Drawing.PointF)
        Me.txtSetup.Name = "txtSetup"
        Me.txtSetup.OutputFormat = Nothing
        Me.txtSetup.Size = New System.Drawing.SizeF(1.3!, 0.166!)
        Me.txtSetup.Text = "SetupTypeandCount"
        '
        'txtEventName
        '
        Me.txtEventName.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventName.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventName.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventName.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventName.DataField = "EventName"
        Me.txtEventName.DistinctField = Nothing
        Me.txtEventName.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtEventName.Location = CType(resources.GetObject("txtEventName.Location"),System.Drawing.PointF)
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.OutputFormat = Nothing
        Me.txtEventName.Size = New System.Drawing.SizeF(1.6!, 0.166!)
        Me.txtEventName.Text = "EventName"
        '
        'txtLocation
        '
        Me.txtLocation.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtLocation.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtLocation.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtLocation.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtLocation.DataField = "RoomDescription"
        Me.txtLocation.DistinctField = Nothing
        Me.txtLocation.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtLocation.Location = CType(resources.GetObject("txtLocation.Location"),System.Drawing.PointF)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.OutputFormat = Nothing
        Me.txtLocation.Size = New System.Drawing.SizeF(1.6!, 0.166!)
        Me.txtLocation.Text = "RoomDescription"
        '
        'txtSOEndTime
        '
        Me.txtSOEndTime.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtSOEndTime.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSOEndTime.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSOEndTime.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSOEndTime.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSOEndTime.DataField = "SOEndTime"
        Me.txtSOEndTime.DistinctField = Nothing
        Me.txtSOEndTime.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtSOEndTime.Location = CType(resources.GetObject("txtSOEndTime.Location"),System.Drawing.PointF)
        Me.txtSOEndTime.Name = "txtSOEndTime"
        Me.txtSOEndTime.OutputFormat = Nothing
        Me.txtSOEndTime.Size = New System.Drawing.SizeF(0.55!, 0.166!)
        Me.txtSOEndTime.Text = "SOEndTime"
        '
        'txtServeTypeDescription
        '
        Me.txtServeTypeDescription.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtServeTypeDescription.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtServeTypeDescription.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtServeTypeDescription.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtServeTypeDescription.DataField = "ServeTypeDescription"
        Me.txtServeTypeDescription.DistinctField = Nothing
        Me.txtServeTypeDescription.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtServeTypeDescription.Location = CType(resources.GetObject("txtServeTypeDescription.Location"),System.Drawing.PointF)
        Me.txtServeTypeDescription.Name = "txtServeTypeDescription"
        Me.txtServeTypeDescription.OutputFormat = Nothing
        Me.txtServeTypeDescription.Size = New System.Drawing.SizeF(1.3!, 0.166!)
        Me.txtServeTypeDescription.Text = "ServeTypeDescription"
        '
        'txtGroupName
        '
        Me.txtGroupName.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGroupName.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGroupName.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGroupName.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGroupName.DataField = "GroupName"
        Me.txtGroupName.DistinctField = Nothing
        Me.txtGroupName.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtGroupName.Location = CType(resources.GetObject("txtGroupName.Location"),System.Drawing.PointF)
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.OutputFormat = Nothing
        Me.txtGroupName.Size = New System.Drawing.SizeF(1.975!, 0.166!)
        Me.txtGroupName.Text = "GroupName"
        '
        'txtStatusDescription
        '
        Me.txtStatusDescription.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtStatusDescription.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtStatusDescription.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtStatusDescription.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtStatusDescription.CanGrow = false
        Me.txtStatusDescription.DataField = "StatusDescription"
        Me.txtStatusDescription.DistinctField = Nothing
        Me.txtStatusDescription.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtStatusDescription.Location = CType(resources.GetObject("txtStatusDescription.Location"),System.Drawing.PointF)
        Me.txtStatusDescription.MultiLine = false
        Me.txtStatusDescription.Name = "txtStatusDescription"
        Me.txtStatusDescription.OutputFormat = Nothing
        Me.txtStatusDescription.Size = New System.Drawing.SizeF(1.150001!, 0.166!)
        Me.txtStatusDescription.Text = "StatusDescription"
        '
        'txtBookingID
        '
        Me.txtBookingID.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtBookingID.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBookingID.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBookingID.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBookingID.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBookingID.DataField = "BookingID"
        Me.txtBookingID.DistinctField = Nothing
        Me.txtBookingID.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtBookingID.Location = CType(resources.GetObject("txtBookingID.Location"),System.Drawing.PointF)
        Me.txtBookingID.Name = "txtBookingID"
        Me.txtBookingID.OutputFormat = Nothing
        Me.txtBookingID.Size = New System.Drawing.SizeF(0.5354176!, 0.166!)
        Me.txtBookingID.Text = "BookingID"
        '
        'txtReservationID
        '
        Me.txtReservationID.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtReservationID.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReservationID.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReservationID.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReservationID.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReservationID.DataField = "ReservationID"
        Me.txtReservationID.DistinctField = Nothing
        Me.txtReservationID.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtReservationID.Location = CType(resources.GetObject("txtReservationID.Location"),System.Drawing.PointF)
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.OutputFormat = Nothing
        Me.txtReservationID.Size = New System.Drawing.SizeF(0.5354176!, 0.166!)
        Me.txtReservationID.Text = "ReservationID"
        '
        'txtEstimatedCount
        '
        Me.txtEstimatedCount.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtEstimatedCount.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEstimatedCount.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEstimatedCount.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEstimatedCount.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEstimatedCount.DataField = "EstimatedCount"
        Me.txtEstimatedCount.DistinctField = Nothing
        Me.txtEstimatedCount.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtEstimatedCount.Location = CType(resources.GetObject("txtEstimatedCount.Location"),System.Drawing.PointF)
        Me.txtEstimatedCount.Name = "txtEstimatedCount"
        Me.txtEstimatedCount.OutputFormat = "#,##0"
        Me.txtEstimatedCount.Size = New System.Drawing.SizeF(0.5500001!, 0.166!)
        Me.txtEstimatedCount.Text = "EstimatedCount"
        '
        'txtGuaranteedCount
        '
        Me.txtGuaranteedCount.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtGuaranteedCount.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGuaranteedCount.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGuaranteedCount.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGuaranteedCount.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGuaranteedCount.DataField = "GuaranteedCount"
        Me.txtGuaranteedCount.DistinctField = Nothing
        Me.txtGuaranteedCount.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtGuaranteedCount.Location = CType(resources.GetObject("txtGuaranteedCount.Location"),System.Drawing.PointF)
        Me.txtGuaranteedCount.Name = "txtGuaranteedCount"
        Me.txtGuaranteedCount.OutputFormat = "#,##0"
        Me.txtGuaranteedCount.Size = New System.Drawing.SizeF(0.6645832!, 0.166!)
        Me.txtGuaranteedCount.Text = "GuaranteedCount"
        '
        'txtSOID
        '
        Me.txtSOID.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtSOID.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSOID.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSOID.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSOID.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSOID.DataField = "SOID"
        Me.txtSOID.DistinctField = Nothing
        Me.txtSOID.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtSOID.Location = CType(resources.GetObject("txtSOID.Location"),System.Drawing.PointF)
        Me.txtSOID.Name = "txtSOID"
        Me.txtSOID.OutputFormat = Nothing
        Me.txtSOID.Size = New System.Drawing.SizeF(0.5354176!, 0.166!)
        Me.txtSOID.Text = "SOID"
        '
        'txtContact
        '
        Me.txtContact.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtContact.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtContact.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtContact.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtContact.CanShrink = true
        Me.txtContact.DataField = "Contact"
        Me.txtContact.DistinctField = Nothing
        Me.txtContact.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtContact.Location = CType(resources.GetObject("txtContact.Location"),System.Drawing.PointF)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.OutputFormat = Nothing
        Me.txtContact.Size = New System.Drawing.SizeF(1.975!, 0.166!)
        Me.txtContact.Text = "Contact"
        '
        'txtPhone
        '
        Me.txtPhone.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtPhone.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPhone.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPhone.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPhone.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPhone.CanShrink = true
        Me.txtPhone.DataField = "Phone"
        Me.txtPhone.DistinctField = Nothing
        Me.txtPhone.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtPhone.Location = CType(resources.GetObject("txtPhone.Location"),System.Drawing.PointF)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.OutputFormat = Nothing
        Me.txtPhone.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
        Me.txtPhone.Text = "Phone"
        Me.txtPhone.Visible = false
        '
        'txtAltContact
        '
        Me.txtAltContact.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltContact.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltContact.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltContact.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltContact.CanShrink = true
        Me.txtAltContact.DataField = "AltContact"
        Me.txtAltContact.DistinctField = Nothing
        Me.txtAltContact.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtAltContact.Location = CType(resources.GetObject("txtAltContact.Location"),System.Drawing.PointF)
        Me.txtAltContact.Name = "txtAltContact"
        Me.txtAltContact.OutputFormat = Nothing
        Me.txtAltContact.Size = New System.Drawing.SizeF(1.975!, 0.166!)
        Me.txtAltContact.Text = "AltContact"
        '
        'txtAltPhone
        '
        Me.txtAltPhone.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtAltPhone.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltPhone.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltPhone.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltPhone.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAltPhone.CanShrink = true
        Me.txtAltPhone.DataField = "AltPhone"
        Me.txtAltPhone.DistinctField = Nothing
        Me.txtAltPhone.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtAltPhone.Location = CType(resources.GetObject("txtAltPhone.Location"),System.Drawing.PointF)
        Me.txtAltPhone.Name = "txtAltPhone"
        Me.txtAltPhone.OutputFormat = Nothing
        Me.txtAltPhone.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
        Me.txtAltPhone.Text = "AltPhone"
        Me.txtAltPhone.Visible = false
        '
        'SubReport_UDFs
        '
        Me.SubReport_UDFs.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReport_UDFs.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReport_UDFs.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReport_UDFs.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReport_UDFs.CloseBorder = false
        Me.SubReport_UDFs.Location = CType(resources.GetObject("SubReport_UDFs.Location"),System.Drawing.PointF)
        Me.SubReport_UDFs.Name = "SubReport_UDFs"
        Me.SubReport_UDFs.Report = Nothing
        Me.SubReport_UDFs.ReportName = ""
        Me.SubReport_UDFs.Size = New System.Drawing.SizeF(6.0625!, 0.1875!)
        '
        'SubReport_Notes
        '
        Me.SubReport_Notes.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReport_Notes.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReport_Notes.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReport_Notes.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SubReport_Notes.CloseBorder = false
        Me.SubReport_Notes.Location = CType(resources.GetObject("SubReport_Notes.Location"),System.Drawing.PointF)
        Me.SubReport_Notes.Name = "SubReport_Notes"
        Me.SubReport_Notes.Report = Nothing
        Me.SubReport_Notes.ReportName = ""
        Me.SubReport_Notes.Size = New System.Drawing.SizeF(6.0625!, 0.1875!)
        '
        'txtEventCoordinator
        '
        Me.txtEventCoordinator.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventCoordinator.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventCoordinator.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventCoordinator.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtEventCoordinator.DataField = "EventCoordinator"
        Me.txtEventCoordinator.DistinctField = Nothing
        Me.txtEventCoordinator.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtEventCoordinator.Location = CType(resources.GetObject("txtEventCoordinator.Location"),System.Drawing.PointF)
        Me.txtEventCoordinator.Name = "txtEventCoordinator"
        Me.txtEventCoordinator.OutputFormat = Nothing
        Me.txtEventCoordinator.Size = New System.Drawing.SizeF(1.150001!, 0.166!)
        Me.txtEventCoordinator.Text = "EventCoordinator"
        '
        'gfSOID
        '
        Me.gfSOID.Height = 0!
        Me.gfSOID.Name = "gfSOID"
        '
        'rptServiceOrderSchedule
        '
        Me.PageSettings.Margins.Bottom = 0.2!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghCategory)
        Me.Sections.Add(Me.DateHeading)
        Me.Sections.Add(Me.ghBookingDate1)
        Me.Sections.Add(Me.ghSOID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfSOID)
        Me.Sections.Add(Me.gfBookingDate1)
        Me.Sections.Add(Me.gfDate)
        Me.Sections.Add(Me.gfCategory)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.lblCompanyName,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblReportTitle,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblGroup,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblEvent,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblLocation,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblStatus,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label7,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtReportComment,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblEst,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label9,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblSOID,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblTELLERA,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblReportFooterDate,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblPages,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtPageNumber,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtNumberOfPages,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.lblFooterLabel2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtCategoryDescription,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtBookingDate,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtSOStartTime,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtSetup,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtEventName,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtLocation,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtSOEndTime,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtServeTypeDescription,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtGroupName,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtStatusDescription,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtBookingID,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtReservationID,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtEstimatedCount,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtGuaranteedCount,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtSOID,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtContact,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtPhone,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtAltContact,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtAltPhone,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtEventCoordinator,System.ComponentModel.ISupportInitialize).EndInit

End Sub
    Friend WithEvents ghCategory As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfCategory As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents DateHeading As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfDate As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghBookingDate1 As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBookingDate1 As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghSOID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfSOID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEvent As DataDynamics.ActiveReports.Label
    Friend WithEvents lblLocation As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblStatus As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblEst As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSOID As DataDynamics.ActiveReports.Label
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblFooterLabel2 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCategoryDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBookingDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents subHolidays As DataDynamics.ActiveReports.SubReport
    Friend WithEvents txtSOStartTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSetup As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLocation As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSOEndTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtServeTypeDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStatusDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBookingID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReservationID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEstimatedCount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGuaranteedCount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSOID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAltContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAltPhone As DataDynamics.ActiveReports.TextBox
    Friend WithEvents SubReport_UDFs As DataDynamics.ActiveReports.SubReport
    Friend WithEvents SubReport_Notes As DataDynamics.ActiveReports.SubReport
    Friend WithEvents txtEventCoordinator As DataDynamics.ActiveReports.TextBox
End Class
