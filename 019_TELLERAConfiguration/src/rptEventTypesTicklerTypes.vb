''' <summary>
''' The comment or reminder types of one event type: the subreport rptEventTypes shows under each
''' event type, one description per row of the list it is given.
''' </summary>
Public Class rptEventTypesTicklerTypes
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents Detail As New DataDynamics.ActiveReports.Detail
    Friend txtDescription As New DataDynamics.ActiveReports.TextBox

    Public Sub New()
        txtDescription.Name = "txtDescription"
        txtDescription.DataField = "Description"
        txtDescription.Location = New PointF(0.0!, 0.0!)
        txtDescription.Size = New SizeF(3.0!, 0.1875!)
        txtDescription.Font = New System.Drawing.Font("Arial", 8.0!)
        Detail.Controls.Add(txtDescription)
        Detail.Height = 0.1875!
        Me.MasterReport = False
        Me.PrintWidth = 3.0!
        Me.Sections.Add(Detail)
    End Sub

End Class
