' Lays out an ActiveReports setup worksheet with booking rows grouped by building. Each row
' carries a details subreport and optional user-defined-field subreports, and each building group
' carries a holiday subreport. The caller sets SubReportData, Holidays, KeepDetailsTogether,
' ShowUDFs and TempConnection before the run. ReportStart applies formats, and FetchData sets the
' previous-day and next-day markers for each record. Detail_Format builds the row's subreports,
' while Detail_BeforePrint and PageFooter_Format share intFooter to decide whether the footer
' legend shows. The details and holiday DataViews are shared objects whose RowFilter is rewritten
' for every row or group.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Imports TELLERA.Common
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions

Public Class rptSetupWorksheetByBuilding
    ''' <summary>
    ''' Set to 1 by Detail_BeforePrint when a printed row shows a day marker, then read and reset to
    ''' 0 by PageFooter_Format.
    ''' </summary>
    Private intFooter As Integer
    ''' <summary>
    ''' One view holding detail rows for all bookings. Detail_Format narrows its RowFilter to the
    ''' current booking, so it must be set before the report runs or every detail row raises an
    ''' exception that goes to ErrorHandler.
    ''' </summary>
    Private dvwDetails As DataView
    Private intBookingID As Integer
    Private intReservationID As Integer
    Private intHighlightDays As Integer
    Private strReportName As String = "Setup Worksheet"
    Private blnKeepTogether As Boolean
    ''' <summary>
    ''' Optional view of holidays; while it is Nothing, no holiday subreport appears for any
    ''' building.
    ''' </summary>
    Private dvwHolidays As DataView

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public WriteOnly Property ReportComment() As String
        Set(ByVal value As String)
            txtReportComment.Value = value
        End Set
    End Property

    Public Property HighlightDays() As Integer
        Get
            HighlightDays = intHighlightDays
        End Get
        Set(ByVal value As Integer)
            intHighlightDays = value
        End Set
    End Property

    Public WriteOnly Property SubReportData() As DataView
        Set(ByVal value As DataView)
            dvwDetails = value
        End Set
    End Property


    Public WriteOnly Property KeepDetailsTogether() As Boolean
        Set(ByVal value As Boolean)
            blnKeepTogether = value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            ReportName = strReportName
        End Get
    End Property

    Public WriteOnly Property Holidays() As DataView
        Set(ByVal value As DataView)
            dvwHolidays = value
        End Set
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERASettings.CompanyName
            lblGroup.Text = TELLERASettings.GroupTitleSingular
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            ' Both legend labels share one condition, so they appear or hide together.
            lblFooterLabel1.Visible = (intFooter > 0)
            lblFooterLabel2.Visible = (intFooter > 0)
            intFooter = 0

            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Built at print time from the page-number fields, giving text such as "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptSetupWorksheetByBuilding_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            txtTimeBookingStart.OutputFormat = TELLERAUser.FormatTime
            txtTimeBookingEnd.OutputFormat = TELLERAUser.FormatTime
            txtTimeEventStart.OutputFormat = TELLERAUser.FormatTime
            txtTimeEventEnd.OutputFormat = TELLERAUser.FormatTime
            txtBookingDate.OutputFormat = TELLERAUser.FormatDateLong
            ' KeepDetailsTogether is read only here, so setting it after the report starts has no
            ' effect.
            Detail.KeepTogether = blnKeepTogether
            lblTELLERA.Text = TELLERAProduct
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ghBuildingID_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghBuildingID.Format
        Try
            ' Adds one bookmark entry per building group, labelled with the building text.
            Me.ghBuildingID.AddBookmark(txtBuilding.Text)

            If txtBuildingHours.Text <> vbNullString Then
                ' Expands a template such as "Hours %Open%-%Close%" to "Hours 8:00 AM-5:00 PM"
                ' under a user time format of "h:mm tt". The %Close% replacement only runs when
                ' %Open% is present.
                If txtBuildingHours.Text.IndexOf("%Open%") <> -1 Then
                    txtBuildingHours.Text = txtBuildingHours.Text.Replace("%Open%", Format(Me.Fields("OpenTime").Value, TELLERAUser.FormatTime)).Replace("%Close%", Format(Me.Fields("CloseTime").Value, TELLERAUser.FormatTime))
                End If
            End If

            If dvwHolidays IsNot Nothing Then
                ' Keeps holidays on this group's booking date for this building, plus rows with
                ' BuildingID -1, which match every building. For building 7 the filter ends in
                ' "(BuildingID = 7 OR BuildingID = -1)".
                dvwHolidays.RowFilter = "Date = '" & Me.Fields("BookingDate").Value & "' AND (BuildingID = " & Me.Fields("BuildingID").Value & " OR BuildingID = -1)"
                If dvwHolidays.Count <> 0 Then
                    subHolidays.Report = New rptHolidays
                    subHolidays.Report.DataSource = dvwHolidays
                Else
                    subHolidays.Report = Nothing
                    ' Height 0 collapses the empty subreport so it leaves no blank gap in the
                    ' group header.
                    subHolidays.Height = 0
                End If
            Else
                subHolidays.Report = Nothing
                subHolidays.Height = 0
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
        ' A marker counts for the page its row prints on; each page footer clears the count.
        If txtPrevDay.Visible OrElse txtNextDay.Visible Then intFooter = 1
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' CInt throws on a null ID, and the Catch hands that to ErrorHandler, so the row's
            ' subreports are not rebuilt.
            intBookingID = CInt(txtBookingID.Value)
            intReservationID = CInt(txtReservationID.Value)
            Dim rptBookingReport As rptSetupWorksheet_Details

            If ShowUDFs Then
                ' Fields are queried once per detail row over TempConnection, which must therefore
                ' be set whenever ShowUDFs is True.
                Dim dvwResUdf As DataView = LocalList.UserDefinedFields(TempConnection, CType(ParentType.Reservation, ParentType), intReservationID, False)
                Dim dvwBookUdf As DataView = LocalList.UserDefinedFields(TempConnection, CType(ParentType.Booking, ParentType), intBookingID, False)

                Dim rptUDFInputs As New rptUDFs
                Dim rptUDFBooking As New rptUDFs

                rptUDFInputs.DataSource = dvwResUdf
                subUDFs.Report = rptUDFInputs

                rptUDFBooking.DataSource = dvwBookUdf
                subBookingUDFs.Report = rptUDFBooking

                If dvwResUdf.Count > 0 Then
                    subUDFs.Visible = True
                    lblUDFs.Visible = True
                Else
                    subUDFs.Visible = False
                    lblUDFs.Visible = False
                End If

                If dvwBookUdf.Count > 0 Then
                    subBookingUDFs.Visible = True
                    lblBookingUDFs.Visible = True
                Else
                    subBookingUDFs.Visible = False
                    lblBookingUDFs.Visible = False
                End If


                ' The four cases stack the visible field subreports downward from subUDFs.Top and
                ' place the details subreport below the last visible one. With neither visible,
                ' the details take subUDFs's slot.
                If dvwResUdf.Count = 0 AndAlso dvwBookUdf.Count = 0 Then
                    SubReport.Top = subUDFs.Top
                ElseIf dvwResUdf.Count <> 0 AndAlso dvwBookUdf.Count = 0 Then
                    SubReport.Top = subUDFs.Top + subUDFs.Height
                ElseIf dvwResUdf.Count = 0 AndAlso dvwBookUdf.Count <> 0 Then
                    subBookingUDFs.Top = subUDFs.Top
                    SubReport.Top = subBookingUDFs.Top + subUDFs.Height
                Else
                    subBookingUDFs.Top = subUDFs.Top + subUDFs.Height
                    SubReport.Top = subBookingUDFs.Top + subBookingUDFs.Height
                End If

                ' Keeps the booking label aligned with its subreport wherever the cases above
                ' moved it.
                lblBookingUDFs.Top = subBookingUDFs.Top

            Else

                subUDFs.Visible = False
                lblUDFs.Visible = False

                subBookingUDFs.Visible = False
                lblBookingUDFs.Visible = False


                ' With fields hidden, the details subreport moves up into the space the field
                ' subreports would use.
                SubReport.Top = subUDFs.Top
            End If


            rptBookingReport = New rptSetupWorksheet_Details
            Me.SubReport.Report = rptBookingReport
            ' The shared view is refiltered on every row, so booking 42 gives "BookingID = 42" and
            ' the subreport sees only that booking's details.
            dvwDetails.RowFilter = "BookingID = " & intBookingID.ToString
            Me.SubReport.Report.DataSource = dvwDetails


        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptSetupWorksheetByBuilding_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Try
            ' A marker shows only when its display field holds a value; a null field hides it.
            If TELLERA.Common.Globals.Functions.IsNull(Me.Fields("StartTimeDisplay").Value) = True Then
                txtPrevDay.Visible = False
            Else
                txtPrevDay.Visible = True
            End If
            If TELLERA.Common.Globals.Functions.IsNull(Me.Fields("EndTimeDisplay").Value) = True Then
                txtNextDay.Visible = False
            Else
                txtNextDay.Visible = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Read in Detail_Format for every row to choose between the field-subreport layout and the
    ''' compact one.
    ''' </summary>
    Public Property ShowUDFs As Boolean
    Public Property TempConnection As System.Data.SqlClient.SqlConnection
End Class
