' Lays out an occupancy summary grouped by building and by date. Event handlers fill the header
' and footer labels from global settings, set display formats when the report starts, and work out
' the occupied ratio when each building or date group footer is formatted. Each handler catches
' its own exceptions and passes them to ErrorHandler instead of letting them leave the event.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Functions

Public Class rptRoomOccupancySummary
#Region "Variables"
  ''' <summary>
  ''' Set once when the report object is created, so a later change to the room title setting does
  ''' not rename a report that already exists.
  ''' </summary>
  Private strReportName As String = Variables.TELLERASettings.RoomTitleSingular & " Occupancy Summary"
#End Region

#Region "Properties"
  ''' <summary>
  ''' Write-only; the text goes straight into the comment field shown on the report.
  ''' </summary>
  Public WriteOnly Property ReportComment() As String
    Set(ByVal Value As String)
      txtReportComment.Value = Value
    End Set
  End Property
  Public ReadOnly Property ReportName() As String
    Get
      Return strReportName
    End Get
  End Property
#End Region

#Region "Methods"
#Region "Event-driven Methods"
  Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
    Try
      lblCompanyName.Text = Variables.TELLERASettings.CompanyName
      lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular
    Catch ex As System.Exception
      ErrorHandler(ex)
    End Try
  End Sub
  Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
    Try
      lblReportFooterDate.Text = GetReportFooterDate()
    Catch ex As System.Exception
      ErrorHandler(ex)
    End Try
  End Sub
  Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
    Try
      ' Joins the current text of the two page-number fields, for example "Page 3 of 10".
      lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
    Catch ex As System.Exception
      ErrorHandler(ex)
    End Try
  End Sub
  Private Sub rptRoomOccupancySummary_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
    Try
      lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
      lblReportTitle.Text = strReportName
      lblRoomType.Text = Variables.TELLERASettings.RoomTitleSingular & " Type"
      txtDate.OutputFormat = Variables.TELLERAUser.FormatDateLong
      ' The "p2" format multiplies by 100 and shows two decimals, so the ratios set in the group
      ' footers appear as percentages.
      txtPercentOccupied.OutputFormat = "p2"
      txtTotalPercentOccupied.OutputFormat = "p2"
      txtDailyTotalPercentOccupied.OutputFormat = "p2"
    Catch ex As System.Exception
      ErrorHandler(ex)
    End Try
  End Sub
  Private Sub gfBuildingID_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles gfBuildingID.Format
    Try
      ' Booked spaces divided by room-type count for the building group; for example, 45 / 60 =
      ' 0.75, which the p2 format shows as 75.00%.
      txtTotalPercentOccupied.Value = txtTotalBookedSpaceCount.Value / txtTotalRoomTypeCount.Value
    Catch ex As System.Exception
      ErrorHandler(ex)
    End Try
  End Sub
  Private Sub gfDate_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles gfDate.Format
    Try
      ' The same ratio for each date group, using that day's totals.
      txtDailyTotalPercentOccupied.Value = txtDailyTotalBookedSpaceCount.Value / txtDailyTotalRoomTypeCount.Value
    Catch ex As System.Exception
      ErrorHandler(ex)
    End Try
  End Sub
#End Region
#Region "Public Methods"
#End Region
#End Region

End Class
