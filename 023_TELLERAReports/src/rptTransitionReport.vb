''' <summary>
''' Lays out an ActiveReports transition report whose header captions take their group and room
''' wording from shared settings, and which can show a per-booking details subreport. The caller
''' sets SubReportData, ShowDetails and ReportComment before running it. For each main record,
''' FetchData saves its BookingID. Detail.Format then filters the shared details view to that
''' booking and binds a new rptSetupWorksheet_Details to it, or collapses the subreport when details
''' are off or no rows match. Every handler passes errors to the common ErrorHandler instead of
''' rethrowing them.
''' </summary>
Public Class rptTransitionReport

    Private strReportName As String = "Transition Report"
    ''' <summary>
    ''' Booking of the record most recently fetched. FetchData writes it and Detail_Format reads it,
    ''' which links the two events for the same record.
    ''' </summary>
    Dim intBookingID As Integer
    ''' <summary>
    ''' Detail rows for every booking, supplied through SubReportData. It must be set before
    ''' rendering when details are shown, because Detail_Format rewrites its RowFilter in place for
    ''' each record.
    ''' </summary>
    Dim dvwDetails As DataView

    Public WriteOnly Property ReportComment() As String
        Set(ByVal strComment As String)
            txtReportComment.Value = strComment
        End Set
    End Property

    ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    WriteOnly Property SubReportData() As DataView
        Set(ByVal varData As DataView)
            dvwDetails = varData
        End Set
    End Property

    WriteOnly Property ShowDetails() As Boolean
        Set(ByVal blnDetails As Boolean)
            ' Detail_Format reads this visibility back as its switch, so hiding it also stops any
            ' subreport from being built.
            SubReport.Visible = blnDetails
        End Set
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            lblGroup.Text = Common.Globals.Variables.TELLERASettings.GroupTitleSingular
            lblRoom.Text = Common.Globals.Variables.TELLERASettings.RoomTitleSingular
            lblPreviousRoom.Text = "Previous " & Common.Globals.Variables.TELLERASettings.RoomTitleSingular
            lblNextRoom.Text = "Next " & Common.Globals.Variables.TELLERASettings.RoomTitleSingular
            lblGroupPreviousDay.Text = Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " - Previous Day"
        Catch ex As Exception
            Call Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate
        Catch ex As Exception
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Built in BeforePrint, the last step before the footer is drawn, so it takes the
            ' values the page-number boxes hold at that point.
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptTransitionReport_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
            ' The date box follows the current user's short date format rather than a fixed
            ' pattern.
            txtDate.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort
        Catch ex As Exception
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptTransitionReport_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Try
            intBookingID = Fields("BookingID").Value
        Catch ex As Exception
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            If SubReport.Visible = True Then
                ' With intBookingID = 42 the filter is "BookingID = 42", so only that booking's
                ' rows stay visible to the subreport bound below.
                dvwDetails.RowFilter = "BookingID = " & intBookingID.ToString
                If dvwDetails.Count > 0 Then
                    SubReport.Report = New rptSetupWorksheet_Details
                    SubReport.Report.DataSource = dvwDetails
                Else
                    SubReport.Report = Nothing
                    ' Zero height keeps records without details from leaving blank space under
                    ' them.
                    SubReport.Height = 0
                End If
            Else
                SubReport.Report = Nothing
                SubReport.Height = 0
            End If
        Catch ex As Exception
            Call TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
