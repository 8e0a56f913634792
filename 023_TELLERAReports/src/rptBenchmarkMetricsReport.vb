' Lays out a benchmark summary as a master report with a page header, a page footer and a set of
' subreport slots. Before the report runs, the caller sets the DataView properties, plus
' TotalDaysOpen and HoursOpenPerDay. At ReportStart, each slot whose view has rows gets a new
' detail report bound to that view, and some of those detail reports also receive the day and hour
' figures. The header and footer handlers fill in the company name, the footer date and the page
' text. An exception in any handler is passed to ErrorHandler instead of ending the run.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Partial Class rptBenchmarkMetricsReport

#Region " Private Variables "
    ''' <summary>
    ''' Exposed only through the read-only ReportName property, so callers cannot change it.
    ''' </summary>
    Private strReportName As String = "Benchmark Metrics Report"

#End Region

#Region " Properties "
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' The value goes straight into the txtReportComment control and is not kept in the class, so
    ''' it cannot be read back.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property

    ''' <summary>
    ''' Every DataView below must be assigned before ReportStart, because its Count is read there. A
    ''' view left as Nothing throws, and every slot after it stays unassigned.
    ''' </summary>
    Public Property TotalDaysOpen() As Decimal
    ''' <summary>
    ''' Passed on only to the room types and room size subreports. TotalDaysOpen also goes to the
    ''' event type and status subreports.
    ''' </summary>
    Public Property HoursOpenPerDay() As Integer
    Public Property FacilitiesData() As System.Data.DataView
    Public Property RoomTypesData() As DataView
    Public Property RoomSizeData() As DataView
    Public Property GeneralData() As DataView
    Public Property ReservationsTELLERASourceData() As DataView
    Public Property ReservationsWebTemplateData() As DataView
    Public Property ReservationsSourceData() As System.Data.DataView
    Public Property BookingsEventTypeData() As DataView
    Public Property BookingsStatusData() As DataView
    Public Property CategoriesData() As System.Data.DataView

#End Region

#Region " Events "
    Private Sub PageHeader_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            'Set the company name in the report's header
            lblCompanyName.Text = Globals.Variables.TELLERASettings.CompanyName
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try

            ' The footer date text comes from a shared helper, so all reports that use it show the
            ' same format.
            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two page-number boxes' current text; for example, "3" and "10" give "Page
            ' 3 of 10".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sections print in the order of their Top positions in the designer, not the order below:
    ''' facilities, room types, room size, general, TELLERA source, web template, source, event type,
    ''' status, categories.
    ''' </summary>
    Private Sub rptBenchmarkMetricsReport_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            ' Shows the product name from the data access component in the header label.
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct

            ' Only run the sub reports if there is data for them. otherwise there is no need
            If FacilitiesData.Count > 0 Then
                subFacilities.Report = New TELLERA.Reports.rptBenchmarkDetail1
                subFacilities.Report.DataSource = FacilitiesData

            End If
            If RoomTypesData.Count > 0 Then
                ' Room types and room size use rptBenchmarkDetail2, and the cast is needed to set
                ' both the days-open and hours-per-day figures on it.
                subRoomTypes.Report = New TELLERA.Reports.rptBenchmarkDetail2
                subRoomTypes.Report.DataSource = RoomTypesData
                CType(subRoomTypes.Report, TELLERA.Reports.rptBenchmarkDetail2).TotalDaysOpen = TotalDaysOpen
                CType(subRoomTypes.Report, TELLERA.Reports.rptBenchmarkDetail2).HoursOpenPerDay = HoursOpenPerDay

            End If
            If RoomSizeData.Count > 0 Then
                subRoomSize.Report = New TELLERA.Reports.rptBenchmarkDetail2
                subRoomSize.Report.DataSource = RoomSizeData
                CType(subRoomSize.Report, TELLERA.Reports.rptBenchmarkDetail2).TotalDaysOpen = TotalDaysOpen
                CType(subRoomSize.Report, TELLERA.Reports.rptBenchmarkDetail2).HoursOpenPerDay = HoursOpenPerDay

            End If
            If GeneralData.Count > 0 Then
                subGeneral.Report = New TELLERA.Reports.rptBenchmarkDetail1
                subGeneral.Report.DataSource = GeneralData

            End If
            ' These reservation slots and the general and facilities slots get no day or hour
            ' values, so their detail reports keep whatever defaults they have.
            If ReservationsTELLERASourceData.Count > 0 Then
                subReservationsTELLERASource.Report = New TELLERA.Reports.rptBenchmarkDetail1
                subReservationsTELLERASource.Report.DataSource = ReservationsTELLERASourceData
            End If
            If ReservationsWebTemplateData.Count > 0 Then
                subReservationsWebTemplate.Report = New TELLERA.Reports.rptBenchmarkDetail1
                subReservationsWebTemplate.Report.DataSource = ReservationsWebTemplateData
            End If
            If ReservationsSourceData.Count > 0 Then
                subReservationsSource.Report = New TELLERA.Reports.rptBenchmarkDetail1
                subReservationsSource.Report.DataSource = ReservationsSourceData

            End If
            If BookingsEventTypeData.Count > 0 Then
                subBookingsEventType.Report = New TELLERA.Reports.rptBenchmarkDetail1
                subBookingsEventType.Report.DataSource = BookingsEventTypeData
                ' Only the event type and status slots pass TotalDaysOpen to rptBenchmarkDetail1,
                ' and they never pass HoursOpenPerDay.
                CType(subBookingsEventType.Report, TELLERA.Reports.rptBenchmarkDetail1).TotalDaysOpen = TotalDaysOpen

            End If
            If BookingsStatusData.Count > 0 Then
                subBookingsStatus.Report = New TELLERA.Reports.rptBenchmarkDetail1
                subBookingsStatus.Report.DataSource = BookingsStatusData
                CType(subBookingsStatus.Report, TELLERA.Reports.rptBenchmarkDetail1).TotalDaysOpen = TotalDaysOpen
            End If
            If CategoriesData.Count > 0 Then
                subCategories.Report = New TELLERA.Reports.rptBenchmarkDetail1
                subCategories.Report.DataSource = CategoriesData

            End If

        Catch ex As Exception
            ' Catching here stops the remaining assignments, so every slot after the failing step
            ' stays without a report.
            ErrorHandler(ex)
        End Try


    End Sub

#End Region

End Class
