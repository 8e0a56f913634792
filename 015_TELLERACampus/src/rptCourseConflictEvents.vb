''' <summary>
''' Report that, as it starts, takes its group and contact captions from global settings and its
''' booking date and time display formats from the current user's preferences.
''' </summary>
Public Class rptCourseConflictEvents

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub rptCourseConflictEvents_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Try
            lblGroup.Text = Common.Globals.Variables.TELLERASettings.GroupTitleSingular
            lblContact.Text = Common.Globals.Variables.TELLERASettings.FirstContactTitle

            txtBookingDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay
            txtTimeBookingStart.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtTimeBookingEnd.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
        Catch ex As Exception
            ' A failure at any assignment skips the ones after it and is passed to the shared
            ' error handler.
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
