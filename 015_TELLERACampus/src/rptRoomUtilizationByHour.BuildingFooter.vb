' Turns the building group footer's hour-column totals into utilization percentages and turns the
' building total into a per-room average when the footer formats. The calculation reads the
' class-level intDayCount together with the footer's own result count, so both must hold their
' final values for the building before the footer formats.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals.Functions

Partial Public Class rptRoomUtilizationByHour
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region " Events "

#Region " Building Footer "

    ''' <summary>
    ''' Runs as the building footer is laid out, rewriting each summed value in place, so the source
    ''' totals are replaced by percentages.
    ''' </summary>
    Private Sub gfBuilding_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles gfBuilding.Format
        Try
            'get total minutes available for building based on room count, days, and hours
            Dim intRoomCount As Integer = CInt(txtBuildingResultsCount.Value)
            ' Each column's capacity is 60 minutes per day for each room; for example, 5 days and
            ' 4 rooms give 1200 minutes, so 300 booked minutes becomes 25.
            txtBuildingTotalColumn0.Value = (txtBuildingTotalColumn0.Value / (intDayCount * 60 * intRoomCount)) * 100
            txtBuildingTotalColumn1.Value = (txtBuildingTotalColumn1.Value / (intDayCount * 60 * intRoomCount)) * 100
            txtBuildingTotalColumn2.Value = (txtBuildingTotalColumn2.Value / (intDayCount * 60 * intRoomCount)) * 100
            txtBuildingTotalColumn3.Value = (txtBuildingTotalColumn3.Value / (intDayCount * 60 * intRoomCount)) * 100
            txtBuildingTotalColumn4.Value = (txtBuildingTotalColumn4.Value / (intDayCount * 60 * intRoomCount)) * 100
            txtBuildingTotalColumn5.Value = (txtBuildingTotalColumn5.Value / (intDayCount * 60 * intRoomCount)) * 100
            txtBuildingTotalColumn6.Value = (txtBuildingTotalColumn6.Value / (intDayCount * 60 * intRoomCount)) * 100
            txtBuildingTotalColumn7.Value = (txtBuildingTotalColumn7.Value / (intDayCount * 60 * intRoomCount)) * 100
            txtBuildingTotalColumn8.Value = (txtBuildingTotalColumn8.Value / (intDayCount * 60 * intRoomCount)) * 100
            txtBuildingTotalColumn9.Value = (txtBuildingTotalColumn9.Value / (intDayCount * 60 * intRoomCount)) * 100
            txtBuildingTotalColumn10.Value = (txtBuildingTotalColumn10.Value / (intDayCount * 60 * intRoomCount)) * 100
            txtBuildingTotalColumn11.Value = (txtBuildingTotalColumn11.Value / (intDayCount * 60 * intRoomCount)) * 100
            txtBuildingTotalColumn12.Value = (txtBuildingTotalColumn12.Value / (intDayCount * 60 * intRoomCount)) * 100
            txtBuildingTotalColumn13.Value = (txtBuildingTotalColumn13.Value / (intDayCount * 60 * intRoomCount)) * 100
            ' The same conversion covers all fifteen columns, 0 through 14, with identical
            ' capacity.
            txtBuildingTotalColumn14.Value = (txtBuildingTotalColumn14.Value / (intDayCount * 60 * intRoomCount)) * 100
            'average is the building total divided by the number of rooms
            txtBuildingTotal.Value /= intRoomCount
        Catch ex As Exception
            ' Any failure, such as a non-numeric room count, skips the remaining conversions in
            ' this footer.
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#End Region

End Class
