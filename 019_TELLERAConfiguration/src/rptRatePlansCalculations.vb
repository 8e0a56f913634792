''' <summary>
''' Shows lblCalc only the first time a detail section formats, then hides it for every later one.
''' </summary>
Public Class rptRatePlansCalculations
    Dim fSuppressLabel As Boolean = False

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Me.lblCalc.Visible = Not fSuppressLabel
        If Not fSuppressLabel Then fSuppressLabel = True
    End Sub
End Class
