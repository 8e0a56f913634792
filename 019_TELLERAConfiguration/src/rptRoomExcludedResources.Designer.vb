<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptRoomExcludedResources
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Me.Components IsNot Nothing Then
            Me.Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptRoomExcludedResources))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.lblRoomDescription = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.lblRoom = New DataDynamics.ActiveReports.Label
        Me.Line10 = New DataDynamics.ActiveReports.Line
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtResourceDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtRoom = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.CategoryGroupDescription = New DataDynamics.ActiveReports.TextBox
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRoomDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtResourceDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryGroupDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblRoomDescription, Me.Label5, Me.lblRoom, Me.Line10})
        Me.PageHeader.Height = 0.8631945!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblCompanyName.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblCompanyName.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblCompanyName.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblCompanyName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Location = CType(resources.GetObject("lblCompanyName.Location"), System.Drawing.PointF)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.SizeF(4.75!, 0.25!)
        Me.lblCompanyName.Text = "Example Company Ltd"
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblReportTitle.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportTitle.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportTitle.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportTitle.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Location = CType(resources.GetObject("lblReportTitle.Location"), System.Drawing.PointF)
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Size = New System.Drawing.SizeF(3.4375!, 0.25!)
        Me.lblReportTitle.Text = "Room Excluded Resources"
        '
        'lblRoomDescription
        '
        Me.lblRoomDescription.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblRoomDescription.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblRoomDescription.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblRoomDescription.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblRoomDescription.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRoomDescription.HyperLink = Nothing
        Me.lblRoomDescription.Location = CType(resources.GetObject("lblRoomDescription.Location"), System.Drawing.PointF)
        Me.lblRoomDescription.Name = "lblRoomDescription"
        Me.lblRoomDescription.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
        Me.lblRoomDescription.Text = "Description"
        '
        'Label5
        '
        Me.Label5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(2.3125!, 0.188!)
        Me.Label5.Text = "Excluded Resource"
        '
        'lblRoom
        '
        Me.lblRoom.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblRoom.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblRoom.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblRoom.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblRoom.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRoom.HyperLink = Nothing
        Me.lblRoom.Location = CType(resources.GetObject("lblRoom.Location"), System.Drawing.PointF)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
        Me.lblRoom.Text = "Room"
        '
        'Line10
        '
        Me.Line10.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line10.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line10.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line10.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.X1 = 0.0625!
        Me.Line10.X2 = 9.9375!
        Me.Line10.Y1 = 0.8125!
        Me.Line10.Y2 = 0.8125!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtResourceDescription, Me.txtRoom})
        Me.Detail.Height = 0.2291667!
        Me.Detail.Name = "Detail"
        '
        'txtDescription
        '
        Me.txtDescription.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDescription.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDescription.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDescription.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDescription.DataField = "RoomDescription"
        Me.txtDescription.DistinctField = Nothing
        Me.txtDescription.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.Location = CType(resources.GetObject("txtDescription.Location"), System.Drawing.PointF)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.OutputFormat = Nothing
        Me.txtDescription.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
        Me.txtDescription.Text = "RoomDescription"
        '
        'txtResourceDescription
        '
        Me.txtResourceDescription.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtResourceDescription.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtResourceDescription.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtResourceDescription.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtResourceDescription.DataField = "ResourceDescription"
        Me.txtResourceDescription.DistinctField = Nothing
        Me.txtResourceDescription.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResourceDescription.Location = CType(resources.GetObject("txtResourceDescription.Location"), System.Drawing.PointF)
        Me.txtResourceDescription.Name = "txtResourceDescription"
        Me.txtResourceDescription.OutputFormat = Nothing
        Me.txtResourceDescription.Size = New System.Drawing.SizeF(2.302083!, 0.188!)
        Me.txtResourceDescription.Text = "ResourceDescription"
        '
        'txtRoom
        '
        Me.txtRoom.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRoom.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRoom.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRoom.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRoom.DataField = "Room"
        Me.txtRoom.DistinctField = Nothing
        Me.txtRoom.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRoom.Location = CType(resources.GetObject("txtRoom.Location"), System.Drawing.PointF)
        Me.txtRoom.Name = "txtRoom"
        Me.txtRoom.OutputFormat = Nothing
        Me.txtRoom.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
        Me.txtRoom.Text = "Room"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.4375!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.0625!
        Me.Line3.X2 = 9.9375!
        Me.Line3.Y1 = 0.125!
        Me.Line3.Y2 = 0.125!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.lblTELLERA.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTELLERA.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTELLERA.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTELLERA.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTELLERA.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Location = CType(resources.GetObject("lblTELLERA.Location"), System.Drawing.PointF)
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Size = New System.Drawing.SizeF(3.0!, 0.1875!)
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportFooterDate.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportFooterDate.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportFooterDate.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportFooterDate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Location = CType(resources.GetObject("lblReportFooterDate.Location"), System.Drawing.PointF)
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
        Me.lblPages.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Location = CType(resources.GetObject("lblPages.Location"), System.Drawing.PointF)
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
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
        Me.txtPageNumber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.txtNumberOfPages.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNumberOfPages.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNumberOfPages.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNumberOfPages.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNumberOfPages.DistinctField = Nothing
        Me.txtNumberOfPages.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumberOfPages.Location = CType(resources.GetObject("txtNumberOfPages.Location"), System.Drawing.PointF)
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.OutputFormat = Nothing
        Me.txtNumberOfPages.Size = New System.Drawing.SizeF(0.1875!, 0.1875!)
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Visible = False
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.CategoryGroupDescription})
        Me.GroupHeader1.DataField = "BuildingDescription"
        Me.GroupHeader1.Height = 0.3534722!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'CategoryGroupDescription
        '
        Me.CategoryGroupDescription.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.CategoryGroupDescription.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.CategoryGroupDescription.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.CategoryGroupDescription.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.CategoryGroupDescription.DataField = "BuildingDescription"
        Me.CategoryGroupDescription.DistinctField = Nothing
        Me.CategoryGroupDescription.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoryGroupDescription.Location = CType(resources.GetObject("CategoryGroupDescription.Location"), System.Drawing.PointF)
        Me.CategoryGroupDescription.Name = "CategoryGroupDescription"
        Me.CategoryGroupDescription.OutputFormat = Nothing
        Me.CategoryGroupDescription.Size = New System.Drawing.SizeF(3.3125!, 0.25!)
        Me.CategoryGroupDescription.Text = "BuildingDescription"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.1145833!
        Me.GroupFooter1.Name = "GroupFooter1"
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.15!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperName = ""
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 9.989583!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRoomDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtResourceDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryGroupDescription, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblRoomDescription As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblRoom As DataDynamics.ActiveReports.Label
    Friend WithEvents Line10 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtResourceDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoom As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents CategoryGroupDescription As DataDynamics.ActiveReports.TextBox
End Class
