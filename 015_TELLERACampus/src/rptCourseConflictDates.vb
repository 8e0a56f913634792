' Colours each detail row's booking date red italic when that row's conflict field reads true, and
' black regular otherwise; both fonts are built once at report start and reused for every row.
Imports TELLERA.Common.Globals

Public Class rptCourseConflictDates
    Private fntNormal As System.Drawing.Font
    Private fntConflict As System.Drawing.Font

    ''' <summary>
    ''' Relies on ReportStart having already created fntNormal and fntConflict.
    ''' </summary>
    Private Sub setForeColor(ByVal ctl As DataDynamics.ActiveReports.TextBox, ByVal conflict As Boolean)
        If conflict Then
            ctl.ForeColor = System.Drawing.Color.Red
            ctl.Font = fntConflict
        Else
            ctl.ForeColor = System.Drawing.Color.Black
            ctl.Font = fntNormal
        End If
    End Sub

    Private Sub rptCourseConflictDates_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            Me.txtBookingDate.OutputFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            ' Both fonts copy the family and size of the designed booking-date font, so only the
            ' style differs.
            fntNormal = New System.Drawing.Font(Me.txtBookingDate.Font.FontFamily, Me.txtBookingDate.Font.Size, System.Drawing.FontStyle.Regular)
            fntConflict = New System.Drawing.Font(Me.txtBookingDate.Font.FontFamily, Me.txtBookingDate.Font.Size, System.Drawing.FontStyle.Italic)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.BeforePrint
        Try
            ' CBool accepts text such as "True", "False" or a number; other text throws, and the
            ' booking date is then left unchanged.
            setForeColor(Me.txtBookingDate, CBool(Me.txtConflict.Text))
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
