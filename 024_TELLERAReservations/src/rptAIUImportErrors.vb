''' <summary>
''' The rows of an academic import file that the import wizard could not use (a required field
''' empty or a date unreadable), one line per row with the file's fields.
''' </summary>
Public Class rptAIUImportErrors
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeader As New DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As New DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As New DataDynamics.ActiveReports.PageFooter

    Public ReadOnly Property ReportName() As String
        Get
            Return "Academic Import Errors"
        End Get
    End Property

    ''' <summary>
    ''' Column caption, field and width in inches.
    ''' </summary>
    Private Shared ReadOnly Columns As Object(,) = {
        {"Dept", "Department", 0.5!}, {"Course", "Course", 0.55!}, {"Sect", "SectionNo", 0.4!},
        {"Title", "CourseTitle", 1.3!}, {"Instructor", "Instructor", 1.0!}, {"Days", "Days", 0.55!},
        {"Bldg", "Building", 0.45!}, {"Room", "Room", 0.55!}, {"Start", "StartTime", 0.4!},
        {"End", "EndTime", 0.4!}, {"Start Date", "StartDate", 0.7!}, {"End Date", "EndDate", 0.7!},
        {"Count", "SetupCount", 0.4!}, {"Course ID", "CourseID", 0.8!}, {"Dup", "Duplicate", 0.35!}}

    Public Sub New()
        MyBase.New()
        Dim lblTitle As New DataDynamics.ActiveReports.Label
        lblTitle.Name = "lblTitle"
        lblTitle.Text = "Academic Import Errors"
        lblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        lblTitle.Location = New System.Drawing.PointF(0.0!, 0.0!)
        lblTitle.Size = New System.Drawing.SizeF(10.0!, 0.25!)
        Me.PageHeader.Controls.Add(lblTitle)

        Dim sngLeft As Single = 0
        For i As Integer = 0 To Columns.GetUpperBound(0)
            Dim sngWidth As Single = CSng(Columns(i, 2))
            Dim lbl As New DataDynamics.ActiveReports.Label
            lbl.Name = "lbl" & CStr(Columns(i, 1))
            lbl.Text = CStr(Columns(i, 0))
            lbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
            lbl.Location = New System.Drawing.PointF(sngLeft, 0.3!)
            lbl.Size = New System.Drawing.SizeF(sngWidth, 0.2!)
            Me.PageHeader.Controls.Add(lbl)

            Dim txt As New DataDynamics.ActiveReports.TextBox
            txt.Name = "txt" & CStr(Columns(i, 1))
            txt.DataField = CStr(Columns(i, 1))
            txt.Font = New System.Drawing.Font("Arial", 8.0!)
            txt.Location = New System.Drawing.PointF(sngLeft, 0.0!)
            txt.Size = New System.Drawing.SizeF(sngWidth, 0.2!)
            Me.Detail.Controls.Add(txt)
            sngLeft += sngWidth
        Next

        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.Height = 0.55!
        Me.Detail.Name = "Detail"
        Me.Detail.Height = 0.2!
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.Height = 0.05!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PrintWidth = sngLeft
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
    End Sub
End Class
