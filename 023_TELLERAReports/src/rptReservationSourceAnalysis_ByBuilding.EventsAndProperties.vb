' Sets up an ActiveReports report that lists reservation figures by building. A caller can set the
' comment text before the report runs. ReportStart fills the company and product labels and sets
' every total box to a fixed 100.00. Each detail row multiplies its five values by 100. The page
' footer shows a date and a "Page X of Y" label. Each handler passes any exception to
' Functions.ErrorHandler.
Option Strict Off
Option Explicit On

Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccessComponent

Partial Public Class rptReservationSourceAnalysis_ByBuilding
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Methods"

    Public WriteOnly Property ReportComment As String
        Set
            Me.txtReportComment.Value = Value
        End Set
    End Property

    Public ReadOnly Property ReportName As String
        Get
            Return strReportName
        End Get
    End Property

#End Region

#Region "Events"


    Private Sub PageFooter_Format(sender As Object, e As EventArgs) Handles PageFooter.Format
        Try
            Me.lblReportFooterDate.Text = Functions.GetReportFooterDate
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(sender As Object, e As EventArgs) Handles PageFooter.BeforePrint
        Try
            ' The label is built from the current text of the two page-number boxes, not from a
            ' count kept here.
            Me.lblPages.Text = "Page " + Me.txtPageNumber.Text + " of " + Me.txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub rptReservationSourceAnalysis_ByBuilding_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Try
            Me.lblCompanyName.Text = Variables.TELLERASettings.CompanyName

            ' Format(100, "f2") gives "100.00", so these ten totals are fixed text set before any
            ' data row is read.
            Me.txtBuildingBookingCountTotal.Text = Format(100, "f2")
            Me.txtBuildingReservedHoursTotal.Text = Format(100, "f2")
            Me.txtBuildingEventHoursTotal.Text = Format(100, "f2")
            Me.txtBuildingSetupCountTotal.Text = Format(100, "f2")
            Me.txtBuildingAttendanceTotal.Text = Format(100, "f2")

            Me.txtBookingCountTotal.Text = Format(100, "f2")
            Me.txtReservedHoursTotal.Text = Format(100, "f2")
            Me.txtEventHoursTotal.Text = Format(100, "f2")
            Me.txtSetupCountTotal.Text = Format(100, "f2")
            Me.txtAttendanceTotal.Text = Format(100, "f2")
            Me.lblTELLERA.Text = TELLERAProduct
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format
        Try
            ' Value is an Object, so this multiplication needs Option Strict Off. For example,
            ' 0.25 becomes 25. A value that cannot be used as a number throws and goes to the
            ' error handler.
            Me.txtBC.Value = Me.txtBC.Value * 100
            Me.txtRH.Value = Me.txtRH.Value * 100
            Me.txtEH.Value = Me.txtEH.Value * 100
            Me.txtSC.Value = Me.txtSC.Value * 100
            Me.txtATT.Value = Me.txtATT.Value * 100

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
