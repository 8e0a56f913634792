' Lays out a landscape ActiveReports listing of subjects grouped by domain, with six code columns
' beside each subject. Header and footer captions are filled from the shared settings at run time,
' replacing the designer text. ReportStart sets the captions that never change, and
' PageHeader_Format refills the company name, title and subject heading on each page.
' Detail_Format keeps the last domain in strDomain across rows so that repeated domains are
' hidden. The footer builds the page count from two hidden summary boxes.
#Region " Imports "

Imports TELLERA.Common
Imports TELLERA.Common.Enums
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.LocalData

#End Region

''' -----------------------------------------------------------------------------
''' Project	 : TELLERA.Campus
''' Class	 : rptDomainSubjects
''' -----------------------------------------------------------------------------
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptDomainSubjects

    Inherits DataDynamics.ActiveReports.ActiveReport

#Region " Constructors "

    ''' <summary>
    ''' The landscape layout uses a 10 in print width plus 0.5 in and 0.4 in margins, which fills
    ''' 10.9 of the 11 in paper length. Widening the columns past 10 in needs smaller margins.
    ''' </summary>
    Public Sub New()
        ' InitializeComponent creates every section and control that the event handlers below use,
        ' so it has to run before the report starts.
        MyBase.New()

        'This call is required by the ActiveReports Designer
        InitializeComponent()
    End Sub

#End Region

#Region " Instance Variables "

    ''' <summary>
    ''' This is set once when the report is built, so later changes to the settings do not alter the
    ''' title. For example, "Campus" and "Subjects" give "Campus Subjects".
    ''' </summary>
    Private strReportName As String = Variables.TELLERASettings.DomainTitleSingular & " " & Variables.TELLERASettings.SubjectTitlePlural
    ''' <summary>
    ''' Holds the last domain shown. Detail_Format compares each row against it.
    ''' </summary>
    Private strDomain As String = ""

#End Region

#Region " Designer Code "

    'ActiveReport overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Child components are released only on an explicit dispose. The base class is disposed in
        ' both cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Declaring the sections WithEvents lets the Handles clauses below attach their Format and
    ''' BeforePrint handlers.
    ''' </summary>
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptDomainSubjects))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
        Me.lblCampusDomain = New DataDynamics.ActiveReports.Label()
        Me.lblSubject = New DataDynamics.ActiveReports.Label()
        Me.Line2 = New DataDynamics.ActiveReports.Line()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtDomainDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtSubjectDescription = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.Label4 = New DataDynamics.ActiveReports.Label()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.txtCampusCode = New DataDynamics.ActiveReports.TextBox()
        Me.txtDepartmentCode = New DataDynamics.ActiveReports.TextBox()
        Me.txtDivisionCode = New DataDynamics.ActiveReports.TextBox()
        Me.txtLevelCode = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomCode1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtCustomCode2 = New DataDynamics.ActiveReports.TextBox()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCampusDomain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSubject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDomainDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubjectDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCampusCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDepartmentCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDivisionCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLevelCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomCode1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCustomCode2, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblCampusDomain, Me.lblSubject, Me.Line2, Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6})
        Me.PageHeader.Height = 0.8229167!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Location = CType(resources.GetObject("lblCompanyName.Location"), System.Drawing.PointF)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.SizeF(4.75!, 0.25!)
        Me.lblCompanyName.Text = "Northwind Scheduling Ltd."
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblReportTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Location = CType(resources.GetObject("lblReportTitle.Location"), System.Drawing.PointF)
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Size = New System.Drawing.SizeF(5.0625!, 0.25!)
        Me.lblReportTitle.Text = "Domain Subjects"
        '
        'lblCampusDomain
        '
        Me.lblCampusDomain.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCampusDomain.HyperLink = Nothing
        Me.lblCampusDomain.Location = CType(resources.GetObject("lblCampusDomain.Location"), System.Drawing.PointF)
        Me.lblCampusDomain.Name = "lblCampusDomain"
        Me.lblCampusDomain.Size = New System.Drawing.SizeF(1.5!, 0.1875!)
        Me.lblCampusDomain.Text = "Domain"
        Me.lblCampusDomain.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
        '
        'lblSubject
        '
        Me.lblSubject.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubject.HyperLink = Nothing
        Me.lblSubject.Location = CType(resources.GetObject("lblSubject.Location"), System.Drawing.PointF)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.SizeF(1.8125!, 0.1875!)
        Me.lblSubject.Text = "Subject"
        Me.lblSubject.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
        '
        'Line2
        '
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 0.0625!
        Me.Line2.X2 = 9.9375!
        Me.Line2.Y1 = 0.8125!
        Me.Line2.Y2 = 0.8125!
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDomainDescription, Me.txtSubjectDescription, Me.txtCampusCode, Me.txtDepartmentCode, Me.txtDivisionCode, Me.txtLevelCode, Me.txtCustomCode1, Me.txtCustomCode2})
        Me.Detail.Height = 0.2291667!
        Me.Detail.Name = "Detail"
        '
        'txtDomainDescription
        '
        Me.txtDomainDescription.DataField = "DomainDescription"
        Me.txtDomainDescription.DistinctField = Nothing
        Me.txtDomainDescription.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtDomainDescription.Location = CType(resources.GetObject("txtDomainDescription.Location"), System.Drawing.PointF)
        Me.txtDomainDescription.Name = "txtDomainDescription"
        Me.txtDomainDescription.OutputFormat = Nothing
        Me.txtDomainDescription.Size = New System.Drawing.SizeF(1.5!, 0.1875!)
        Me.txtDomainDescription.Text = "DomainDescription"
        '
        'txtSubjectDescription
        '
        Me.txtSubjectDescription.DataField = "SubjectDescription"
        Me.txtSubjectDescription.DistinctField = Nothing
        Me.txtSubjectDescription.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtSubjectDescription.Location = CType(resources.GetObject("txtSubjectDescription.Location"), System.Drawing.PointF)
        Me.txtSubjectDescription.Name = "txtSubjectDescription"
        Me.txtSubjectDescription.OutputFormat = Nothing
        Me.txtSubjectDescription.Size = New System.Drawing.SizeF(1.8125!, 0.1875!)
        Me.txtSubjectDescription.Text = "SubjectDescription"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.4375!
        Me.PageFooter.Name = "PageFooter"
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
        Me.lblTELLERA.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.lblTELLERA.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Location = CType(resources.GetObject("lblTELLERA.Location"), System.Drawing.PointF)
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Size = New System.Drawing.SizeF(5.0625!, 0.1875!)
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        '
        'lblReportFooterDate
        '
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
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
        Me.Label1.Text = "Campus Code"
        Me.Label1.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
        Me.Label2.Text = "Dept. Code"
        Me.Label2.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
        Me.Label3.Text = "Division Code"
        Me.Label3.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
        Me.Label4.Text = "Level Code"
        Me.Label4.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
        Me.Label5.Text = "Custom Code 1"
        Me.Label5.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.HyperLink = Nothing
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
        Me.Label6.Text = "Custom Code 2"
        Me.Label6.VerticalAlignment = DataDynamics.ActiveReports.VerticalTextAlignment.Bottom
        '
        'txtCampusCode
        '
        Me.txtCampusCode.DataField = "CampusCode"
        Me.txtCampusCode.DistinctField = Nothing
        Me.txtCampusCode.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtCampusCode.Location = CType(resources.GetObject("txtCampusCode.Location"), System.Drawing.PointF)
        Me.txtCampusCode.Name = "txtCampusCode"
        Me.txtCampusCode.OutputFormat = Nothing
        Me.txtCampusCode.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
        Me.txtCampusCode.Text = "CampusCode"
        '
        'txtDepartmentCode
        '
        Me.txtDepartmentCode.DataField = "DepartmentCode"
        Me.txtDepartmentCode.DistinctField = Nothing
        Me.txtDepartmentCode.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtDepartmentCode.Location = CType(resources.GetObject("txtDepartmentCode.Location"), System.Drawing.PointF)
        Me.txtDepartmentCode.Name = "txtDepartmentCode"
        Me.txtDepartmentCode.OutputFormat = Nothing
        Me.txtDepartmentCode.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
        Me.txtDepartmentCode.Text = "DepartmentCode"
        '
        'txtDivisionCode
        '
        Me.txtDivisionCode.DataField = "DivisionCode"
        Me.txtDivisionCode.DistinctField = Nothing
        Me.txtDivisionCode.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtDivisionCode.Location = CType(resources.GetObject("txtDivisionCode.Location"), System.Drawing.PointF)
        Me.txtDivisionCode.Name = "txtDivisionCode"
        Me.txtDivisionCode.OutputFormat = Nothing
        Me.txtDivisionCode.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
        Me.txtDivisionCode.Text = "DivisionCode"
        '
        'txtLevelCode
        '
        Me.txtLevelCode.DataField = "LevelCode"
        Me.txtLevelCode.DistinctField = Nothing
        Me.txtLevelCode.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtLevelCode.Location = CType(resources.GetObject("txtLevelCode.Location"), System.Drawing.PointF)
        Me.txtLevelCode.Name = "txtLevelCode"
        Me.txtLevelCode.OutputFormat = Nothing
        Me.txtLevelCode.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
        Me.txtLevelCode.Text = "LevelCode"
        '
        'txtCustomCode1
        '
        Me.txtCustomCode1.DataField = "CustomCode1"
        Me.txtCustomCode1.DistinctField = Nothing
        Me.txtCustomCode1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtCustomCode1.Location = CType(resources.GetObject("txtCustomCode1.Location"), System.Drawing.PointF)
        Me.txtCustomCode1.Name = "txtCustomCode1"
        Me.txtCustomCode1.OutputFormat = Nothing
        Me.txtCustomCode1.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
        Me.txtCustomCode1.Text = "CustomCode1"
        '
        'txtCustomCode2
        '
        Me.txtCustomCode2.DataField = "CustomCode2"
        Me.txtCustomCode2.DistinctField = Nothing
        Me.txtCustomCode2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtCustomCode2.Location = CType(resources.GetObject("txtCustomCode2.Location"), System.Drawing.PointF)
        Me.txtCustomCode2.Name = "txtCustomCode2"
        Me.txtCustomCode2.OutputFormat = Nothing
        Me.txtCustomCode2.Size = New System.Drawing.SizeF(1.0625!, 0.1875!)
        Me.txtCustomCode2.Text = "CustomCode2"
        '
        'rptDomainSubjects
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
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCampusDomain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSubject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDomainDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubjectDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCampusCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDepartmentCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDivisionCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLevelCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomCode1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCustomCode2, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCampusDomain As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSubject As DataDynamics.ActiveReports.Label
    Friend WithEvents Line2 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDomainDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSubjectDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' The running count over all pages gives the current page number, while txtNumberOfPages below
    ''' has no running setting and gives the total.
    ''' </summary>
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtCampusCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDepartmentCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDivisionCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtLevelCode As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomCode1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCustomCode2 As DataDynamics.ActiveReports.TextBox
#End Region

#Region " Control/Report Events "

    ''' <summary>
    ''' Runs for every page. A failure goes to the error handler and the page still prints with its
    ''' designer text.
    ''' </summary>
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            ' The title is read from the field, which was fixed when the report was built, so the
            ' header stays in step with the ReportName property.
            lblReportTitle.Text = strReportName
            ' The column heading uses the singular subject title, while the report title uses the
            ' plural.
            lblSubject.Text = Variables.TELLERASettings.SubjectTitleSingular

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            ' The footer date is set in Format, while the page text waits for BeforePrint, which
            ' reads the two summary boxes.
            lblReportFooterDate.Text = Functions.GetReportFooterDate()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' The two hidden summary boxes are read here rather than shown. The running page count
            ' gives the current page and the plain count gives the total, for example "Page 3 of
            ' 12".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' Repeats of the domain description are hidden so each domain prints only on its first
        ' row. This only works if rows arrive grouped by domain. Otherwise a domain prints again
        ' each time it comes back.
        If txtDomainDescription.Text <> strDomain Then
            ' A new domain is remembered so that the following rows with the same text are hidden.
            ' For domains A, A, B, the first A differs from "" and shows, the second A matches and
            ' hides, and B shows. A first row whose description is empty matches the starting ""
            ' and stays hidden.
            strDomain = txtDomainDescription.Text
            txtDomainDescription.Visible = True
        Else
            ' Visible is set in both branches because one control serves every row, and a False
            ' left over from the previous row would otherwise carry over.
            txtDomainDescription.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Runs once per report run, before any section is formatted.
    ''' </summary>
    Private Sub rptDomainSubjects_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        ' These captions are the same on every page, so they are set once here and not in the
        ' per-page header handler.
        Try
            lblCampusDomain.Text = Variables.TELLERASettings.DomainTitleSingular
            lblTELLERA.Text = TELLERAProduct

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Properties "
    Public ReadOnly Property ReportName() As String
        Get
            ' The property returns the same title text that is printed in the page header.
            ReportName = strReportName
        End Get
    End Property
#End Region

End Class
