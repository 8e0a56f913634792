' Lays out an ActiveReports activity schedule grouped by building and booking date, with an
' activities subreport under each booking row. The caller must set Activities before the report
' runs, because Detail_Format re-filters that one shared view for every row. FetchData shows or
' hides the previous-day and next-day markers for each record. Detail_BeforePrint notes when a
' marker prints, and the page footer uses that note to show its legend labels. Exceptions in every
' handler go to ErrorHandler.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Public Class rptActivityScheduleByBuilding
  Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Local Variables"
  ''' <summary>
  ''' Together with intBuildingID, holds the date and building of the last detail row, so a repeated
  ''' pair can hide the date.
  ''' </summary>
  Private datBookingDate As Date
  Private intBuildingID As Integer
  ''' <summary>
  ''' Detail_BeforePrint sets this flag to 1, and PageFooter_Format reads it and clears it, so it
  ''' covers one page at a time.
  ''' </summary>
  Private intFooter As Integer
  Private strReportName As String = "Activity Schedule"
  Private dvwActivities As DataView
#End Region
#Region "Public Properties"

  Public WriteOnly Property ReportComment() As String
    Set(ByVal value As String)
      txtReportComment.Value = value
    End Set
  End Property

  Public ReadOnly Property ReportName() As String
    Get
      Return strReportName
    End Get
  End Property

  Public WriteOnly Property Activities() As DataView
    Set(ByVal Value As DataView)
      dvwActivities = Value
    End Set
  End Property
#End Region
#Region "Page Header/Footer"

  Private Sub PageHeader_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader.Format
    Try
      lblCompanyName.Text = Variables.TELLERASettings.CompanyName
      lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
    Try

      ' The legend labels show only on pages where a marker printed. The reset then makes the next
      ' page start with no markers counted.
      lblFooterLabel1.Visible = (intFooter > 0) : lblFooterLabel2.Visible = (intFooter > 0)
      intFooter = 0
      lblReportFooterDate.Text = GetReportFooterDate()
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  Private Sub PageFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
    Try
      lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

  Private Sub rptActivityScheduleByBuilding_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
    Try
      txtStart.OutputFormat = Variables.TELLERAUser.FormatTime
      txtEnd.OutputFormat = Variables.TELLERAUser.FormatTime
      txtBookingDate.OutputFormat = Variables.TELLERAUser.FormatDateShortPlusDay
      lblTELLERA.Text = DataAccessComponent.TELLERAProduct
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

#End Region

#Region "Date Heading"

  Private Sub DateHeading_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateHeading.Format

    Try
      ' The backslash nests the date bookmark under its building's bookmark from
      ' ghBuildingID_Format.
      DateHeading.AddBookmark(txtBuildingDescription.Text & "\" & txtBookingDate.Text)
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

#End Region
#Region "Detail Group"

  Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
    ' A marker counts for the page its row prints on; each page footer clears the count.
    If txtPrevDay.Visible OrElse txtNextDay.Visible Then intFooter = 1
  End Sub

  Private Sub Detail_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail.Format
    Try
      ' For example, two bookings in building 3 on the same date show the date once. A row from
      ' another building on that date shows it again.
      If datBookingDate = txtBookingDate.Value AndAlso intBuildingID = Fields("BuildingID").Value Then
        txtBookingDate.Visible = False
      Else
        datBookingDate = txtBookingDate.Value
        intBuildingID = Fields("BuildingID").Value
        txtBookingDate.Visible = True
      End If

      ' Nz turns a null BookingID into 0 so the filter stays a valid expression. The filter stays
      ' on the view after this row.
      dvwActivities.RowFilter = "BookingID = " & Nz(Fields("BookingID").Value, 0)
      If dvwActivities.Count > 0 Then
        ' A new subreport is made for each row, bound to the filter set just above.
        Dim rptSub As New rptActivitySchedule_Activities
        rptSub.DataSource = dvwActivities
        subActivities.Report = rptSub
      Else
        subActivities.Report = Nothing
        ' A zero height stops a booking with no activities from leaving blank space.
        subActivities.Height = 0
      End If
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

#End Region
#Region "Building Group"

  Private Sub ghBuildingID_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ghBuildingID.Format
    Try
      ghBuildingID.AddBookmark(txtBuildingDescription.Text)
    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub

#End Region

#Region "Fetch Data"

  Private Sub rptActivitySchedulebyBuilding_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
    Try
      ' Each marker is visible only when its display-time field holds a value for the current
      ' record.
      If IsNull(Fields("StartTimeDisplay").Value) Then
        txtPrevDay.Visible = False
      Else
        txtPrevDay.Visible = True
      End If
      If IsNull(Fields("EndTimeDisplay").Value) Then
        txtNextDay.Visible = False
      Else
        txtNextDay.Visible = True
      End If

    Catch ex As Exception
      ErrorHandler(ex)
    End Try
  End Sub


#End Region


End Class
