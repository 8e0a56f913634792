<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptWebTemplatesBookingRules
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptWebTemplatesBookingRules))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
        Me.Label10 = New DataDynamics.ActiveReports.Label()
        Me.Label12 = New DataDynamics.ActiveReports.Label()
        Me.Label13 = New DataDynamics.ActiveReports.Label()
        Me.lblColumn = New DataDynamics.ActiveReports.Label()
        Me.Label = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.Label4 = New DataDynamics.ActiveReports.Label()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.Line1 = New DataDynamics.ActiveReports.Line()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtMaxBookings = New DataDynamics.ActiveReports.TextBox()
        Me.txtMaxDays = New DataDynamics.ActiveReports.TextBox()
        Me.txtMinDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtCancelUseCutOff = New DataDynamics.ActiveReports.TextBox()
        Me.txtCancelCutOffTime = New DataDynamics.ActiveReports.TextBox()
        Me.txtCancelCutoffDays = New DataDynamics.ActiveReports.TextBox()
        Me.txtCancelCutoffHours = New DataDynamics.ActiveReports.TextBox()
        Me.txtMinUseCutOff = New DataDynamics.ActiveReports.TextBox()
        Me.txtMinCutOffTime = New DataDynamics.ActiveReports.TextBox()
        Me.txtMinCutoffDays = New DataDynamics.ActiveReports.TextBox()
        Me.txtMinCutoffHours = New DataDynamics.ActiveReports.TextBox()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblColumn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaxBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaxDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMinDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCancelUseCutOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCancelCutOffTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCancelCutoffDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCancelCutoffHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMinUseCutOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMinCutOffTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMinCutoffDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMinCutoffHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.Label10, Me.Label12, Me.Label13, Me.lblColumn, Me.Label, Me.Label3, Me.Label4, Me.Label5, Me.Label1, Me.Label2, Me.Label6, Me.Label7, Me.Line1})
        Me.PageHeader.Height = 1.103472!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtMaxBookings, Me.txtMaxDays, Me.txtMinDate, Me.txtCancelUseCutOff, Me.txtCancelCutOffTime, Me.txtCancelCutoffDays, Me.txtCancelCutoffHours, Me.txtMinUseCutOff, Me.txtMinCutOffTime, Me.txtMinCutoffDays, Me.txtMinCutoffHours})
        Me.Detail.Height = 0.1979167!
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
        Me.lblCompanyName.Text = "Sample Company Ltd."
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Alignment = DataDynamics.ActiveReports.TextAlignment.Far
        Me.lblReportTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Location = CType(resources.GetObject("lblReportTitle.Location"), System.Drawing.PointF)
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Size = New System.Drawing.SizeF(3.4375!, 0.25!)
        Me.lblReportTitle.Text = "Web Template Booking Rules"
        '
        'Label10
        '
        Me.Label10.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.HyperLink = Nothing
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.PointF)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.SizeF(0.625!, 0.3129999!)
        Me.Label10.Text = "Max. Bookings"
        '
        'Label12
        '
        Me.Label12.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.HyperLink = Nothing
        Me.Label12.Location = CType(resources.GetObject("Label12.Location"), System.Drawing.PointF)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.SizeF(0.8125!, 0.3129999!)
        Me.Label12.Text = "Add Bookings Range/Date"
        '
        'Label13
        '
        Me.Label13.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.HyperLink = Nothing
        Me.Label13.Location = CType(resources.GetObject("Label13.Location"), System.Drawing.PointF)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.SizeF(0.625!, 0.438!)
        Me.Label13.Text = "Add Bookings After Date"
        '
        'lblColumn
        '
        Me.lblColumn.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColumn.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblColumn.HyperLink = Nothing
        Me.lblColumn.Location = CType(resources.GetObject("lblColumn.Location"), System.Drawing.PointF)
        Me.lblColumn.Name = "lblColumn"
        Me.lblColumn.Size = New System.Drawing.SizeF(1.75!, 0.1875!)
        Me.lblColumn.Text = "Description"
        '
        'Label
        '
        Me.Label.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label.HyperLink = Nothing
        Me.Label.Location = CType(resources.GetObject("Label.Location"), System.Drawing.PointF)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.SizeF(0.5!, 0.4375!)
        Me.Label.Text = "Use Cancel CutOff"
        '
        'Label3
        '
        Me.Label3.Alignment = DataDynamics.ActiveReports.TextAlignment.Far
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(0.6875!, 0.3125!)
        Me.Label3.Text = "Cancel Cutoff Time"
        '
        'Label4
        '
        Me.Label4.Alignment = DataDynamics.ActiveReports.TextAlignment.Far
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(0.6875!, 0.3125!)
        Me.Label4.Text = "Cancel No. of Days"
        '
        'Label5
        '
        Me.Label5.Alignment = DataDynamics.ActiveReports.TextAlignment.Far
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(0.75!, 0.3125!)
        Me.Label5.Text = "Cancel Cutoff Hours"
        '
        'Label1
        '
        Me.Label1.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(0.6875!, 0.3125!)
        Me.Label1.Text = "New Bkg Use CutOff"
        '
        'Label2
        '
        Me.Label2.Alignment = DataDynamics.ActiveReports.TextAlignment.Far
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.6875!, 0.3125!)
        Me.Label2.Text = "New Bkg Cutoff Time"
        '
        'Label6
        '
        Me.Label6.Alignment = DataDynamics.ActiveReports.TextAlignment.Far
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.HyperLink = Nothing
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(0.6875!, 0.3125!)
        Me.Label6.Text = "New Bkg No. of Days"
        '
        'Label7
        '
        Me.Label7.Alignment = DataDynamics.ActiveReports.TextAlignment.Far
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(0.75!, 0.3125!)
        Me.Label7.Text = "New Bkg Cutoff Hours"
        '
        'Line1
        '
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.0625!
        Me.Line1.X2 = 9.9375!
        Me.Line1.Y1 = 1.0625!
        Me.Line1.Y2 = 1.0625!
        '
        'txtDescription
        '
        Me.txtDescription.DataField = "Description"
        Me.txtDescription.DistinctField = Nothing
        Me.txtDescription.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDescription.Location = CType(resources.GetObject("txtDescription.Location"), System.Drawing.PointF)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.OutputFormat = Nothing
        Me.txtDescription.Size = New System.Drawing.SizeF(1.75!, 0.1875!)
        Me.txtDescription.Text = "Description"
        '
        'txtMaxBookings
        '
        Me.txtMaxBookings.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtMaxBookings.DataField = "MaxBookings"
        Me.txtMaxBookings.DistinctField = Nothing
        Me.txtMaxBookings.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxBookings.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtMaxBookings.Location = CType(resources.GetObject("txtMaxBookings.Location"), System.Drawing.PointF)
        Me.txtMaxBookings.Name = "txtMaxBookings"
        Me.txtMaxBookings.Size = New System.Drawing.SizeF(0.625!, 0.188!)
        Me.txtMaxBookings.Text = "MaxBookings"
        '
        'txtMaxDays
        '
        Me.txtMaxDays.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtMaxDays.DistinctField = Nothing
        Me.txtMaxDays.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxDays.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtMaxDays.Location = CType(resources.GetObject("txtMaxDays.Location"), System.Drawing.PointF)
        Me.txtMaxDays.Name = "txtMaxDays"
        Me.txtMaxDays.Size = New System.Drawing.SizeF(0.8125!, 0.188!)
        Me.txtMaxDays.Text = "MaxDays"
        '
        'txtMinDate
        '
        Me.txtMinDate.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtMinDate.DistinctField = Nothing
        Me.txtMinDate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtMinDate.Location = CType(resources.GetObject("txtMinDate.Location"), System.Drawing.PointF)
        Me.txtMinDate.Name = "txtMinDate"
        Me.txtMinDate.Size = New System.Drawing.SizeF(0.625!, 0.188!)
        Me.txtMinDate.Text = "MinDate"
        '
        'txtCancelUseCutOff
        '
        Me.txtCancelUseCutOff.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtCancelUseCutOff.DataField = "CancelUseCutOff"
        Me.txtCancelUseCutOff.DistinctField = Nothing
        Me.txtCancelUseCutOff.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtCancelUseCutOff.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtCancelUseCutOff.Location = CType(resources.GetObject("txtCancelUseCutOff.Location"), System.Drawing.PointF)
        Me.txtCancelUseCutOff.Name = "txtCancelUseCutOff"
        Me.txtCancelUseCutOff.OutputFormat = "0"
        Me.txtCancelUseCutOff.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.txtCancelUseCutOff.Text = "CancelUseCutOff"
        '
        'txtCancelCutOffTime
        '
        Me.txtCancelCutOffTime.Alignment = DataDynamics.ActiveReports.TextAlignment.Far
        Me.txtCancelCutOffTime.DataField = "CancelCutOffTime"
        Me.txtCancelCutOffTime.DistinctField = Nothing
        Me.txtCancelCutOffTime.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtCancelCutOffTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtCancelCutOffTime.Location = CType(resources.GetObject("txtCancelCutOffTime.Location"), System.Drawing.PointF)
        Me.txtCancelCutOffTime.Name = "txtCancelCutOffTime"
        Me.txtCancelCutOffTime.OutputFormat = "0"
        Me.txtCancelCutOffTime.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
        Me.txtCancelCutOffTime.Text = "CancelCutOffTime"
        '
        'txtCancelCutoffDays
        '
        Me.txtCancelCutoffDays.Alignment = DataDynamics.ActiveReports.TextAlignment.Far
        Me.txtCancelCutoffDays.DataField = "CancelCutoffDays"
        Me.txtCancelCutoffDays.DistinctField = Nothing
        Me.txtCancelCutoffDays.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtCancelCutoffDays.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtCancelCutoffDays.Location = CType(resources.GetObject("txtCancelCutoffDays.Location"), System.Drawing.PointF)
        Me.txtCancelCutoffDays.Name = "txtCancelCutoffDays"
        Me.txtCancelCutoffDays.OutputFormat = "0"
        Me.txtCancelCutoffDays.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
        Me.txtCancelCutoffDays.Text = "CancelCutoffDays"
        '
        'txtCancelCutoffHours
        '
        Me.txtCancelCutoffHours.Alignment = DataDynamics.ActiveReports.TextAlignment.Far
        Me.txtCancelCutoffHours.DataField = "CancelCutoffHours"
        Me.txtCancelCutoffHours.DistinctField = Nothing
        Me.txtCancelCutoffHours.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtCancelCutoffHours.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtCancelCutoffHours.Location = CType(resources.GetObject("txtCancelCutoffHours.Location"), System.Drawing.PointF)
        Me.txtCancelCutoffHours.Name = "txtCancelCutoffHours"
        Me.txtCancelCutoffHours.OutputFormat = "0"
        Me.txtCancelCutoffHours.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.txtCancelCutoffHours.Text = "CancelCutoffHours"
        '
        'txtMinUseCutOff
        '
        Me.txtMinUseCutOff.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtMinUseCutOff.DataField = "MinUseCutOff"
        Me.txtMinUseCutOff.DistinctField = Nothing
        Me.txtMinUseCutOff.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtMinUseCutOff.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtMinUseCutOff.Location = CType(resources.GetObject("txtMinUseCutOff.Location"), System.Drawing.PointF)
        Me.txtMinUseCutOff.Name = "txtMinUseCutOff"
        Me.txtMinUseCutOff.OutputFormat = "0"
        Me.txtMinUseCutOff.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
        Me.txtMinUseCutOff.Text = "MinUseCutOff"
        '
        'txtMinCutOffTime
        '
        Me.txtMinCutOffTime.Alignment = DataDynamics.ActiveReports.TextAlignment.Far
        Me.txtMinCutOffTime.DataField = "MinCutOffTime"
        Me.txtMinCutOffTime.DistinctField = Nothing
        Me.txtMinCutOffTime.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtMinCutOffTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtMinCutOffTime.Location = CType(resources.GetObject("txtMinCutOffTime.Location"), System.Drawing.PointF)
        Me.txtMinCutOffTime.Name = "txtMinCutOffTime"
        Me.txtMinCutOffTime.OutputFormat = "0"
        Me.txtMinCutOffTime.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
        Me.txtMinCutOffTime.Text = "MinCutOffTime"
        '
        'txtMinCutoffDays
        '
        Me.txtMinCutoffDays.Alignment = DataDynamics.ActiveReports.TextAlignment.Far
        Me.txtMinCutoffDays.DataField = "MinCutoffDays"
        Me.txtMinCutoffDays.DistinctField = Nothing
        Me.txtMinCutoffDays.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtMinCutoffDays.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtMinCutoffDays.Location = CType(resources.GetObject("txtMinCutoffDays.Location"), System.Drawing.PointF)
        Me.txtMinCutoffDays.Name = "txtMinCutoffDays"
        Me.txtMinCutoffDays.OutputFormat = "0"
        Me.txtMinCutoffDays.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
        Me.txtMinCutoffDays.Text = "MinCutoffDays"
        '
        'txtMinCutoffHours
        '
        Me.txtMinCutoffHours.Alignment = DataDynamics.ActiveReports.TextAlignment.Far
        Me.txtMinCutoffHours.DataField = "MinCutoffHours"
        Me.txtMinCutoffHours.DistinctField = Nothing
        Me.txtMinCutoffHours.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtMinCutoffHours.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtMinCutoffHours.Location = CType(resources.GetObject("txtMinCutoffHours.Location"), System.Drawing.PointF)
        Me.txtMinCutoffHours.Name = "txtMinCutoffHours"
        Me.txtMinCutoffHours.OutputFormat = "0"
        Me.txtMinCutoffHours.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.txtMinCutoffHours.Text = "MinCutoffHours"
        '
        'Line3
        '
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.0625!
        Me.Line3.X2 = 9.9375!
        Me.Line3.Y1 = 0.125!
        Me.Line3.Y2 = 0.125!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblTELLERA.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTELLERA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Location = CType(resources.GetObject("lblTELLERA.Location"), System.Drawing.PointF)
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Size = New System.Drawing.SizeF(3.0!, 0.1875!)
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
        Me.lblPages.Alignment = DataDynamics.ActiveReports.TextAlignment.Far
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
        'PageSettings
        '
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.15!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperName = ""
        Me.PageSettings.PaperWidth = 8.5!
        '
        'Report
        '
        Me.PrintWidth = 9.989583!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblColumn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaxBookings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaxDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMinDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCancelUseCutOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCancelCutOffTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCancelCutoffDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCancelCutoffHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMinUseCutOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMinCutOffTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMinCutoffDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMinCutoffHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label12 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label13 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblColumn As DataDynamics.ActiveReports.Label
    Friend WithEvents Label As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtMaxBookings As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtMaxDays As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtMinDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCancelUseCutOff As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCancelCutOffTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCancelCutoffDays As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCancelCutoffHours As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtMinUseCutOff As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtMinCutOffTime As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtMinCutoffDays As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtMinCutoffHours As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
End Class
