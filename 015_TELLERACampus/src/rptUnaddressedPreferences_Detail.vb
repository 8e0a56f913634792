' As each record is fetched, the preference text box is shown in bold when the record's
' Unaddressed field is nonzero and in regular weight when it is zero.
Imports TELLERA.Common.Globals

Public Class rptUnaddressedPreferences_Detail
    Private fntRegular As Font
    Private fntBold As Font

    Private Sub rptUnaddressedPreferences_Detail_FetchData(sender As Object, eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Try
            ' Both fonts are built from the text box's font on the first fetch only and reused for
            ' every later record.
            If fntRegular Is Nothing Then fntRegular = New Font(txtPreference.Font, FontStyle.Regular)
            If fntBold Is Nothing Then fntBold = New Font(txtPreference.Font, FontStyle.Bold)
            If Fields("Unaddressed").Value = 0 Then
                txtPreference.Font = fntRegular
            Else
                txtPreference.Font = fntBold
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
