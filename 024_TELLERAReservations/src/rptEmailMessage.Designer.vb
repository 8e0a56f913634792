<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptEmailMessage
    Inherits DataDynamics.ActiveReports.ActiveReport

    'ActiveReport overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptEmailMessage))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtFrom = New DataDynamics.ActiveReports.TextBox
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.txtDateSent = New DataDynamics.ActiveReports.TextBox
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.txtTo = New DataDynamics.ActiveReports.TextBox
        Me.Label12 = New DataDynamics.ActiveReports.Label
        Me.txtCC = New DataDynamics.ActiveReports.TextBox
        Me.lblRecipient = New DataDynamics.ActiveReports.Label
        Me.txtSubject = New DataDynamics.ActiveReports.TextBox
        Me.Label14 = New DataDynamics.ActiveReports.Label
        Me.txtBody = New DataDynamics.ActiveReports.TextBox
        Me.Label15 = New DataDynamics.ActiveReports.Label
        Me.txtSource = New DataDynamics.ActiveReports.TextBox
        Me.Label16 = New DataDynamics.ActiveReports.Label
        Me.txtAttachment = New DataDynamics.ActiveReports.TextBox
        Me.Line6 = New DataDynamics.ActiveReports.Line
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.ghEmailID = New DataDynamics.ActiveReports.GroupHeader
        Me.gfEmailID = New DataDynamics.ActiveReports.GroupFooter
        Me.txtBCC = New DataDynamics.ActiveReports.TextBox
        Me.lblBCC = New DataDynamics.ActiveReports.Label
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateSent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRecipient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBody, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAttachment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBCC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBCC, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.Label1, Me.Line5})
        Me.PageHeader.Height = 0.4375!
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
        Me.lblCompanyName.Size = New System.Drawing.SizeF(3.9375!, 0.25!)
        Me.lblCompanyName.Text = "Sample Company, Inc."
        '
        'Label1
        '
        Me.Label1.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.Label1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(3.375!, 0.25!)
        Me.Label1.Text = "Email History"
        '
        'Line5
        '
        Me.Line5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.X1 = 0.006944444!
        Me.Line5.X2 = 7.506945!
        Me.Line5.Y1 = 0.3819444!
        Me.Line5.Y2 = 0.3819444!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtFrom, Me.Label10, Me.txtDateSent, Me.Label11, Me.txtTo, Me.Label12, Me.txtCC, Me.lblRecipient, Me.txtSubject, Me.Label14, Me.txtBody, Me.Label15, Me.txtSource, Me.Label16, Me.txtAttachment, Me.Line6, Me.txtBCC, Me.lblBCC})
        Me.Detail.Height = 1.729167!
        Me.Detail.Name = "Detail"
        '
        'txtFrom
        '
        Me.txtFrom.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFrom.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFrom.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFrom.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFrom.DataField = "From"
        Me.txtFrom.DistinctField = Nothing
        Me.txtFrom.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtFrom.Location = CType(resources.GetObject("txtFrom.Location"), System.Drawing.PointF)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.OutputFormat = Nothing
        Me.txtFrom.Size = New System.Drawing.SizeF(3.604167!, 0.1875!)
        Me.txtFrom.Text = "From"
        '
        'Label10
        '
        Me.Label10.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.HyperLink = Nothing
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.PointF)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.SizeF(1.104167!, 0.1875!)
        Me.Label10.Text = "From:"
        '
        'txtDateSent
        '
        Me.txtDateSent.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDateSent.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDateSent.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDateSent.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDateSent.DataField = "DateSent"
        Me.txtDateSent.DistinctField = Nothing
        Me.txtDateSent.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtDateSent.Location = CType(resources.GetObject("txtDateSent.Location"), System.Drawing.PointF)
        Me.txtDateSent.Name = "txtDateSent"
        Me.txtDateSent.OutputFormat = Nothing
        Me.txtDateSent.Size = New System.Drawing.SizeF(3.604167!, 0.1875!)
        Me.txtDateSent.Text = "DateSent"
        '
        'Label11
        '
        Me.Label11.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label11.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label11.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label11.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.HyperLink = Nothing
        Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.PointF)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.SizeF(1.104167!, 0.1875!)
        Me.Label11.Text = "Sent:"
        '
        'txtTo
        '
        Me.txtTo.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTo.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTo.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTo.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTo.DataField = "To"
        Me.txtTo.DistinctField = Nothing
        Me.txtTo.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTo.Location = CType(resources.GetObject("txtTo.Location"), System.Drawing.PointF)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.OutputFormat = Nothing
        Me.txtTo.Size = New System.Drawing.SizeF(3.604167!, 0.1875!)
        Me.txtTo.Text = "To"
        '
        'Label12
        '
        Me.Label12.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label12.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label12.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label12.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.HyperLink = Nothing
        Me.Label12.Location = CType(resources.GetObject("Label12.Location"), System.Drawing.PointF)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.SizeF(1.104167!, 0.1875!)
        Me.Label12.Text = "To:"
        '
        'txtCC
        '
        Me.txtCC.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtCC.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtCC.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtCC.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtCC.DataField = "CC"
        Me.txtCC.DistinctField = Nothing
        Me.txtCC.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtCC.Location = CType(resources.GetObject("txtCC.Location"), System.Drawing.PointF)
        Me.txtCC.Name = "txtCC"
        Me.txtCC.OutputFormat = Nothing
        Me.txtCC.Size = New System.Drawing.SizeF(3.604167!, 0.1875!)
        Me.txtCC.Text = "CC"
        '
        'lblRecipient
        '
        Me.lblRecipient.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblRecipient.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblRecipient.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblRecipient.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblRecipient.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblRecipient.HyperLink = Nothing
        Me.lblRecipient.Location = CType(resources.GetObject("lblRecipient.Location"), System.Drawing.PointF)
        Me.lblRecipient.Name = "lblRecipient"
        Me.lblRecipient.Size = New System.Drawing.SizeF(1.104167!, 0.1875!)
        Me.lblRecipient.Text = "CC:"
        '
        'txtSubject
        '
        Me.txtSubject.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSubject.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSubject.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSubject.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSubject.DataField = "Subject"
        Me.txtSubject.DistinctField = Nothing
        Me.txtSubject.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSubject.Location = CType(resources.GetObject("txtSubject.Location"), System.Drawing.PointF)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.OutputFormat = Nothing
        Me.txtSubject.Size = New System.Drawing.SizeF(3.604167!, 0.1875!)
        Me.txtSubject.Text = "Subject"
        '
        'Label14
        '
        Me.Label14.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label14.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label14.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label14.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.HyperLink = Nothing
        Me.Label14.Location = CType(resources.GetObject("Label14.Location"), System.Drawing.PointF)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.SizeF(1.104167!, 0.1875!)
        Me.Label14.Text = "Subject:"
        '
        'txtBody
        '
        Me.txtBody.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBody.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBody.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBody.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBody.CanShrink = True
        Me.txtBody.DataField = "Body"
        Me.txtBody.DistinctField = Nothing
        Me.txtBody.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtBody.Location = CType(resources.GetObject("txtBody.Location"), System.Drawing.PointF)
        Me.txtBody.Name = "txtBody"
        Me.txtBody.OutputFormat = Nothing
        Me.txtBody.Size = New System.Drawing.SizeF(7.375!, 0.1875!)
        Me.txtBody.Text = "Body"
        '
        'Label15
        '
        Me.Label15.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label15.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label15.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label15.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.HyperLink = Nothing
        Me.Label15.Location = CType(resources.GetObject("Label15.Location"), System.Drawing.PointF)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.Label15.Text = "Source:"
        '
        'txtSource
        '
        Me.txtSource.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSource.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSource.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSource.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSource.DataField = "Source"
        Me.txtSource.DistinctField = Nothing
        Me.txtSource.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSource.Location = CType(resources.GetObject("txtSource.Location"), System.Drawing.PointF)
        Me.txtSource.Name = "txtSource"
        Me.txtSource.OutputFormat = Nothing
        Me.txtSource.Size = New System.Drawing.SizeF(1.6875!, 0.1875!)
        Me.txtSource.Text = "Source"
        '
        'Label16
        '
        Me.Label16.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label16.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label16.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label16.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label16.HyperLink = Nothing
        Me.Label16.Location = CType(resources.GetObject("Label16.Location"), System.Drawing.PointF)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.Label16.Text = "Attachment:"
        '
        'txtAttachment
        '
        Me.txtAttachment.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAttachment.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAttachment.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAttachment.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAttachment.DataField = "Attachment"
        Me.txtAttachment.DistinctField = Nothing
        Me.txtAttachment.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtAttachment.Location = CType(resources.GetObject("txtAttachment.Location"), System.Drawing.PointF)
        Me.txtAttachment.Name = "txtAttachment"
        Me.txtAttachment.OutputFormat = Nothing
        Me.txtAttachment.Size = New System.Drawing.SizeF(1.6875!, 0.188!)
        Me.txtAttachment.Text = "Attachment"
        '
        'Line6
        '
        Me.Line6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.X1 = 0.0!
        Me.Line6.X2 = 7.4375!
        Me.Line6.Y1 = 1.5625!
        Me.Line6.Y2 = 1.5625!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.4159722!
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
        Me.Line3.X1 = 0.006944444!
        Me.Line3.X2 = 7.506945!
        Me.Line3.Y1 = 0.06944445!
        Me.Line3.Y2 = 0.06944445!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblTELLERA.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTELLERA.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTELLERA.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTELLERA.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTELLERA.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Location = CType(resources.GetObject("lblTELLERA.Location"), System.Drawing.PointF)
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Size = New System.Drawing.SizeF(2.625!, 0.188!)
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
        Me.lblPages.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.lblPages.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPages.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPages.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPages.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPages.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Location = CType(resources.GetObject("lblPages.Location"), System.Drawing.PointF)
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Size = New System.Drawing.SizeF(2.3125!, 0.1875!)
        Me.lblPages.Text = "Page"
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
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
        'ghEmailID
        '
        Me.ghEmailID.DataField = "ID"
        Me.ghEmailID.Height = 0.0!
        Me.ghEmailID.Name = "ghEmailID"
        '
        'gfEmailID
        '
        Me.gfEmailID.Height = 0.0!
        Me.gfEmailID.Name = "gfEmailID"
        Me.gfEmailID.NewPage = DataDynamics.ActiveReports.NewPage.After
        '
        'txtBCC
        '
        Me.txtBCC.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBCC.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBCC.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBCC.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBCC.DataField = "BCC"
        Me.txtBCC.DistinctField = Nothing
        Me.txtBCC.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtBCC.Location = CType(resources.GetObject("txtBCC.Location"), System.Drawing.PointF)
        Me.txtBCC.Name = "txtBCC"
        Me.txtBCC.OutputFormat = Nothing
        Me.txtBCC.Size = New System.Drawing.SizeF(3.604167!, 0.1875!)
        Me.txtBCC.Text = "BCC"
        '
        'lblBCC
        '
        Me.lblBCC.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblBCC.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblBCC.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblBCC.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblBCC.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblBCC.HyperLink = Nothing
        Me.lblBCC.Location = CType(resources.GetObject("lblBCC.Location"), System.Drawing.PointF)
        Me.lblBCC.Name = "lblBCC"
        Me.lblBCC.Size = New System.Drawing.SizeF(1.104167!, 0.1875!)
        Me.lblBCC.Text = "BCC:"
        '
        'rptEmailMessage
        '
        Me.PageSettings.Margins.Bottom = 0.2!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.5!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghEmailID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfEmailID)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateSent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRecipient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBody, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAttachment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBCC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBCC, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents ghEmailID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfEmailID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtFrom As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDateSent As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtTo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label12 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCC As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblRecipient As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSubject As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label14 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtBody As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label15 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSource As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label16 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAttachment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBCC As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblBCC As DataDynamics.ActiveReports.Label
End Class
