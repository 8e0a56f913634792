Imports TELLERA.Common.Globals

Public Class rptUnaddressedPreferences_Detail

    Private Sub rptUnaddressedPreferences_Detail_FetchData(sender As Object, eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Try
            ' The one text box draws every row, so both branches must set the style or bold
            ' carries over.
            If Fields("Unaddressed").Value = 0 Then
                txtPreference.Font = New Font(txtPreference.Font, FontStyle.Regular)
            Else
                txtPreference.Font = New Font(txtPreference.Font, FontStyle.Bold)
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
