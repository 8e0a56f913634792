''' <summary>
''' The group heading of the confirmation: the contact, the group name and the group's address
''' lines of the confirmation's header rows (columns Contact, GroupName, Address1 to Address4).
''' </summary>
Public Class rptDXConfirmationGroupHeader
    Inherits DevExpress.XtraReports.UI.XtraReport

    Private Detail As New DevExpress.XtraReports.UI.DetailBand()

    Public Sub New(ByVal dvw As DataView)
        MyBase.New()
        Me.Detail.Name = "Detail"
        Dim sngTop As Single = 0
        For Each strField As String In New String() {"Contact", "GroupName", "Address1", "Address2", "Address3", "Address4"}
            Dim lbl As New DevExpress.XtraReports.UI.XRLabel()
            lbl.Name = "txt" & strField
            lbl.CanShrink = True
            lbl.Font = New System.Drawing.Font("Arial", 10.0!)
            lbl.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, sngTop)
            lbl.SizeF = New System.Drawing.SizeF(750.0!, 19.7!)
            lbl.DataBindings.Add("Text", dvw, strField)
            Me.Detail.Controls.Add(lbl)
            sngTop += 19.7!
        Next
        Me.Detail.HeightF = sngTop
        Me.Bands.Add(Me.Detail)
    End Sub
End Class
