''' <summary>
''' Exposes a write-only HeaderText property that copies each assigned value into lblHeader's Text.
''' </summary>
Public Class rptReportCriteriaDetails

    Public WriteOnly Property HeaderText() As String
        Set(ByVal value As String)
            lblHeader.Text = value
        End Set
    End Property

End Class
