''' <summary>
''' The rows of a reservation import file that the import could not use (a field too long, a
''' required field empty, a date unreadable or a reservation number given to two groups), one
''' line per row with the file's fields.
''' </summary>
Public Class rptReservationImportErrors
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeader As New DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As New DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As New DataDynamics.ActiveReports.PageFooter

    Public ReadOnly Property ReportName() As String
        Get
            Return "Reservation Import Errors"
        End Get
    End Property

    ''' <summary>
    ''' Column caption, field and width in inches.
    ''' </summary>
    Private Shared ReadOnly Columns As Object(,) = {
        {"Date", "Date", 0.75!}, {"Start", "StartTime", 0.45!}, {"End", "EndTime", 0.45!},
        {"Building", "Building", 0.9!}, {"Room", "Room", 0.8!}, {"Event Name", "EventName", 1.8!},
        {"Group", "GroupName", 1.2!}, {"Contact", "Contact", 1.0!}, {"Count", "SetupCount", 0.45!},
        {"Res No", "ResNo", 0.7!}, {"Billing Reference", "BillingReference", 1.0!}}

    Public Sub New()
        MyBase.New()
        Dim lblTitle As New DataDynamics.ActiveReports.Label
        lblTitle.Name = "lblTitle"
        lblTitle.Text = "Reservation Import Errors"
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
