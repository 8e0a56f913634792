' Fills the report's page header and footer with company settings, the report title, the room
' label and page numbering. When the report starts, it applies the current user's date and time
' formats to the booking fields. Each event handler catches any exception and passes it to
' ErrorHandler.
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals
Public Class rptBookingConflictAnalysis
    Private strReportName As String = "Booking Conflict Analysis"

#Region "Public Prperties"
    ''' <summary>
    ''' Write-only: the value goes only into the txtReportComment field, so there is no getter to
    ''' read it back.
    ''' </summary>
    Public WriteOnly Property ReportComment As String
        Set(value As String)
            txtReportComment.Value = value
        End Set
    End Property
    Public ReadOnly Property ReportName As String
        Get
            Return strReportName
        End Get
    End Property
#End Region

#Region "EVENTS"
    Private Sub PageHeader_Format(sender As Object, e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName

            lblRoom.Text = Variables.TELLERASettings.RoomTitleSingular

            lblReportTitle.Text = strReportName
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_Format(sender As Object, e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_BeforePrint(sender As Object, e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' The text is built from two page fields, so page 2 of 5 reads "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub rptBookingConflictAnalysis_ReportStart(sender As Object, e As System.EventArgs) Handles MyBase.ReportStart
        Try
            ' The booking and the conflicting booking share the user's time format, so both time
            ' pairs display alike.
            txtTimeBookingStart.OutputFormat = Variables.TELLERAUser.FormatTime
            txtTimeBookingEnd.OutputFormat = Variables.TELLERAUser.FormatTime
            txtBookingDate.OutputFormat = Variables.TELLERAUser.FormatDateShort
            txtTimeBookingStartConflict.OutputFormat = Variables.TELLERAUser.FormatTime
            txtTimeBookingEndConflict.OutputFormat = Variables.TELLERAUser.FormatTime

            lblTELLERA.Text = TELLERAProduct
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

    End Class
