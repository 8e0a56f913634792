''' <summary>
''' The group heading of the ActiveReports confirmation: the contact, the group name and the group's
''' address lines, one line each. rptConfirmation fills the properties before it runs; an empty line
''' gives its place to the next. The block stands in the right-hand column unless AlignLeft puts it
''' in the left one.
''' </summary>
Public Class rptConfirmationGroupHeader
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents Detail As New DataDynamics.ActiveReports.Detail
    Private ReadOnly txtLines As New List(Of DataDynamics.ActiveReports.TextBox)

    Public Property Contact As String = String.Empty
    Public Property GroupName As String = String.Empty
    Public Property Address1 As String = String.Empty
    Public Property Address2 As String = String.Empty
    Public Property Address3 As String = String.Empty
    Public Property Address4 As String = String.Empty
    Public Property AlignLeft As Boolean

    Public Sub New()
        MyBase.New()
        Me.Detail.Name = "Detail"
        Me.Detail.CanShrink = True
        For i As Integer = 0 To 5
            Dim txt As New DataDynamics.ActiveReports.TextBox
            txt.Name = "txtLine" & (i + 1)
            txt.Font = New System.Drawing.Font("Arial", 10.0!)
            txt.Size = New System.Drawing.SizeF(3.75!, 0.1875!)
            txt.Location = New System.Drawing.PointF(0.0!, i * 0.1875!)
            txtLines.Add(txt)
            Me.Detail.Controls.Add(txt)
        Next
        Me.Detail.Height = 6 * 0.1875!
        Me.PrintWidth = 7.5!
        Me.Sections.Add(Me.Detail)
    End Sub

    Private Sub rptConfirmationGroupHeader_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim intLine As Integer = 0
        For Each strLine As String In New String() {Contact, GroupName, Address1, Address2, Address3, Address4}
            If Not String.IsNullOrEmpty(strLine) Then
                txtLines(intLine).Text = strLine
                txtLines(intLine).Location = New System.Drawing.PointF(If(AlignLeft, 0.0!, Me.PrintWidth / 2), intLine * 0.1875!)
                intLine += 1
            End If
        Next
        For i As Integer = intLine To txtLines.Count - 1
            txtLines(i).Text = String.Empty
            txtLines(i).Visible = False
        Next
        Me.Detail.Height = Math.Max(intLine, 1) * 0.1875!
    End Sub
End Class
