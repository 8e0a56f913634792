' Turns the building group footer's totals into utilization figures as the footer is formatted,
' using the room count held in txtBuildingResultsCount and the class's intDayCount. Each of the
' fifteen hourly column totals is replaced by a percentage, and the overall building total is
' divided per room.
Partial Public Class rptRoomUtilizationByHour
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Sub gfBuilding_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles gfBuilding.Format
        Try
            Dim intRooms As Integer
            ' A value CInt cannot convert raises an exception, which the Catch hands to
            ' ErrorHandler before any column is rescaled.
            intRooms = CInt(txtBuildingResultsCount.Value)
            ' Each column becomes total ÷ (intDayCount × 60 × rooms) × 100; for example 2 days, 3
            ' rooms and a total of 90 give 90 ÷ 360 × 100 = 25.
            txtBuildingTotalColumn0.Value = (txtBuildingTotalColumn0.Value / (intDayCount * 60 * intRooms)) * 100
            txtBuildingTotalColumn1.Value = (txtBuildingTotalColumn1.Value / (intDayCount * 60 * intRooms)) * 100
            txtBuildingTotalColumn2.Value = (txtBuildingTotalColumn2.Value / (intDayCount * 60 * intRooms)) * 100
            txtBuildingTotalColumn3.Value = (txtBuildingTotalColumn3.Value / (intDayCount * 60 * intRooms)) * 100
            txtBuildingTotalColumn4.Value = (txtBuildingTotalColumn4.Value / (intDayCount * 60 * intRooms)) * 100
            txtBuildingTotalColumn5.Value = (txtBuildingTotalColumn5.Value / (intDayCount * 60 * intRooms)) * 100
            txtBuildingTotalColumn6.Value = (txtBuildingTotalColumn6.Value / (intDayCount * 60 * intRooms)) * 100
            txtBuildingTotalColumn7.Value = (txtBuildingTotalColumn7.Value / (intDayCount * 60 * intRooms)) * 100
            txtBuildingTotalColumn8.Value = (txtBuildingTotalColumn8.Value / (intDayCount * 60 * intRooms)) * 100
            txtBuildingTotalColumn9.Value = (txtBuildingTotalColumn9.Value / (intDayCount * 60 * intRooms)) * 100
            txtBuildingTotalColumn10.Value = (txtBuildingTotalColumn10.Value / (intDayCount * 60 * intRooms)) * 100
            txtBuildingTotalColumn11.Value = (txtBuildingTotalColumn11.Value / (intDayCount * 60 * intRooms)) * 100
            txtBuildingTotalColumn12.Value = (txtBuildingTotalColumn12.Value / (intDayCount * 60 * intRooms)) * 100
            txtBuildingTotalColumn13.Value = (txtBuildingTotalColumn13.Value / (intDayCount * 60 * intRooms)) * 100
            txtBuildingTotalColumn14.Value = (txtBuildingTotalColumn14.Value / (intDayCount * 60 * intRooms)) * 100
            ' Only the room count divides this total, not the days or the factor of 60.
            txtBuildingTotal.Value /= intRooms
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
