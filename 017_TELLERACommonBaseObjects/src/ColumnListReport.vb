''' <summary>
''' A report that prints its rows as a plain list under a title: one heading and one box per
''' column, side by side across the page, each column given by its caption, field and width in
''' inches. The import error and session lists are reports of this kind.
''' </summary>
Public Class ColumnListReport
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeader As New DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As New DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As New DataDynamics.ActiveReports.PageFooter

    Private ReadOnly strReportName As String

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <param name="columns">Column caption, field and width in inches, one row per column.</param>
    Protected Sub New(ByVal strTitle As String, ByVal columns As Object(,), ByVal blnLandscape As Boolean)
        MyBase.New()
        strReportName = strTitle
        Dim lblTitle As New DataDynamics.ActiveReports.Label
        lblTitle.Name = "lblTitle"
        lblTitle.Text = strTitle
        lblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        lblTitle.Location = New System.Drawing.PointF(0.0!, 0.0!)
        lblTitle.Size = New System.Drawing.SizeF(If(blnLandscape, 10.0!, 7.5!), 0.25!)
        Me.PageHeader.Controls.Add(lblTitle)

        Dim sngLeft As Single = 0
        For i As Integer = 0 To columns.GetUpperBound(0)
            Dim sngWidth As Single = CSng(columns(i, 2))
            Dim lbl As New DataDynamics.ActiveReports.Label
            lbl.Name = "lbl" & CStr(columns(i, 1))
            lbl.Text = CStr(columns(i, 0))
            lbl.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
            lbl.Location = New System.Drawing.PointF(sngLeft, 0.3!)
            lbl.Size = New System.Drawing.SizeF(sngWidth, 0.2!)
            Me.PageHeader.Controls.Add(lbl)

            Dim txt As New DataDynamics.ActiveReports.TextBox
            txt.Name = "txt" & CStr(columns(i, 1))
            txt.DataField = CStr(columns(i, 1))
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
        If blnLandscape Then Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PrintWidth = sngLeft
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
    End Sub
End Class
