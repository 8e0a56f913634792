' Lays out a reservation-history report for one reservation, group and event: callers set those
' values through write-only properties, and the page header, footer and report-start handlers fill
' labels from global settings. Each handler catches its own exceptions and passes them to
' ErrorHandler instead of letting them leave the event.
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class rptNavigatorHistory
    Private intFooter As Integer
    Private strReportName As String = "Reservation History"

    Public Property ReportName() As String
        Get
            Return strReportName
        End Get
        Set(ByVal Value As String)
            strReportName = Value
        End Set
    End Property

    ''' <summary>
    ''' The value is written straight into a report text box and not kept in a field, so it cannot
    ''' be read back through this class.
    ''' </summary>
    Public WriteOnly Property ReservationID() As Integer
        Set(ByVal value As Integer)
            txtReservationID.Value = value
        End Set
    End Property

    Public WriteOnly Property GroupName() As String
        Set(ByVal value As String)
            txtGroupName.Value = value
        End Set
    End Property

    Public WriteOnly Property EventName() As String
        Set(ByVal value As String)
            txtEventName.Value = value
        End Set
    End Property

#Region " PageHeader "
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) _
Handles PageHeader.Format
        Try
            ' Company name and group title come from settings each time the header formats, so
            ' every page shows the same values.
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region " PageFooter "
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the page-number and page-count text boxes; if either is empty, the label shows
            ' only the fixed words, such as "Page 3 of ".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

    Private Sub rptNavigatorHistory_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            ' This runs at report start, so the date format is set before any section prints the
            ' date box.
            txtDate.OutputFormat = Variables.TELLERAUser.FormatDateTimeShort
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
