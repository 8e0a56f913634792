' Lays out a utilization report whose rows and title depend on a mode set by the caller. The Mode,
' Term and ReportComment properties must be set before the report starts, because ReportStart
' reads the mode once to filter the data view. Footer and detail events then fill in page text and
' a seat-fill percentage for each row.
Imports TELLERA.Common
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals

Public Class rptOverUnderUtilization

#Region "Writeonly Properties"
  Public WriteOnly Property ReportComment() As String
    Set(ByVal Value As String)
      txtReportComment.Value = Value
    End Set
  End Property

  Private strReportName As String = "Over/Under Utilization Report"

  Public ReadOnly Property ReportName() As String
    Get
      Return strReportName
    End Get
  End Property

  Public WriteOnly Property Term() As String
    Set(ByVal Value As String)
      lblTerm.Text = Value
    End Set
  End Property
#End Region

#Region " Code Provided: Report Object, conditional page modes "

  ''' <summary>
  ''' If Mode is never set this holds the first enum member, Over, so the report defaults to the
  ''' over-utilization filter.
  ''' </summary>
  Dim intMode As ReportMode
  Enum ReportMode
    Over
    Under
    WithinCapacity
  End Enum
  Public WriteOnly Property Mode() As ReportMode
    Set(ByVal Value As ReportMode)
      intMode = Value
    End Set
  End Property

#End Region

  Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

    Try

      lblReportFooterDate.Text = GetReportFooterDate()

    Catch ex As Exception

      ErrorHandler(ex)

    End Try

  End Sub

  Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

    Try

      ' Builds text such as "Page 2 of 5" from the two page-count fields.
      lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

    Catch ex As Exception

      ErrorHandler(ex)

    End Try

  End Sub

#Region " Code Provided: Report Object, conditional page modes "

  Private Sub rptOverUnderUtilization_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

    Try

      Select Case intMode

        Case ReportMode.Over

          lblReportName.Text = "Over Utilization Report"
          ' The data source must be a DataView, because any other type makes DirectCast throw, and
          ' ErrorHandler then skips the rest of this setup. Over rows are those flagged neither
          ' Under nor WithinCapacity.
          DirectCast(DataSource, System.Data.DataView).RowFilter = "Under = 0 AND WithinCapacity = 0"

        Case ReportMode.Under

          lblReportName.Text = "Under Utilization Report"
          DirectCast(DataSource, System.Data.DataView).RowFilter = "Under <> 0 AND WithinCapacity = 0"

        Case ReportMode.WithinCapacity

          lblReportName.Text = "Within Capacity Utilization Report"
          DirectCast(DataSource, System.Data.DataView).RowFilter = "WithinCapacity <> 0"

      End Select

      lblCompanyName.Text = TELLERASettings.CompanyName
      lblTELLERA.Text = DataAccessComponent.TELLERAProduct
      txtStartTime.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime

    Catch ex As Exception

      ErrorHandler(ex)

    End Try

  End Sub

#End Region

  Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

    Try

      txtSeatFillPercentage.Text = TrimPercent(txtSeatFillPercentage.Text)

      ' A zero maximum capacity would make the division below fail, so seat fill is shown as zero
      ' instead.
      If txtMaxCapacity.Value = 0 Then
        txtSeatFill.Text = TrimPercent(0)
      Else
        ' For example, 45 needed over a maximum of 50 gives 0.9, which the p2 format renders as
        ' 90.00 percent before trimming.
        txtSeatFill.Text = TrimPercent(Format(txtCapacityNeeded.Value / txtMaxCapacity.Value, "p2"))
      End If


    Catch ex As Exception

      ErrorHandler(ex)

    End Try

  End Sub
End Class
