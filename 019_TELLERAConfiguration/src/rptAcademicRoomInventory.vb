''' <summary>
''' Builds an academic room inventory report that counts rooms in small, medium and large size
''' bands. The caller sets Building and reads ReportName, and the report engine then raises the
''' handlers below. ReportStart writes the titles and band captions from the first data row, each
''' detail row sums its three counts, and the report footer sums the three footer totals. Each
''' handler passes any exception to the shared error handler.
''' </summary>
Public Class rptAcademicRoomInventory
    ''' <summary>
    ''' The room title is read from settings when the report object is created, so a later change to
    ''' that setting does not alter this name.
    ''' </summary>
    Private strReportName As String = "Academic " & TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Inventory"

    Public WriteOnly Property Building() As String
        Set(ByVal Value As String)
            lblBuilding.Text = Value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Private Sub PageHeader_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
        Catch oExcept As Exception
            Common.Globals.Functions.ErrorHandler(oExcept)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate()
        Catch oExcept As Exception
            Common.Globals.Functions.ErrorHandler(oExcept)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch oExcept As Exception
            Common.Globals.Functions.ErrorHandler(oExcept)
        End Try
    End Sub

    Private Sub rptAcademicRoomInventory_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim rowRoom As DataRowView
        Try
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
            lblReportTitle.Text = strReportName
            lblRoomType.Text = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Type"

            ' Both size thresholds come from the first row only. An empty view makes this index
            ' fail, and the error handler reports it with the band captions left unset.
            rowRoom = CType(Me.DataSource, DataView)(0)

            ' Bands do not overlap. With SmallRoom 20 and LargeRoom 50, the captions read Small (0
            ' - 19), Medium (20 - 49) and Large (50+).
            lblSmall.Text = "Small (0 - " & (rowRoom.Item("SmallRoom") - 1) & ")"
            lblMedium.Text = "Medium (" & rowRoom.Item("SmallRoom") & " - " & (rowRoom.Item("LargeRoom") - 1) & ")"
            lblLarge.Text = "Large (" & rowRoom.Item("LargeRoom") & "+)"
        Catch oExcept As Exception
            Common.Globals.Functions.ErrorHandler(oExcept)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            txtTotal.Value = txtSmall.Value + txtMedium.Value + txtLarge.Value
        Catch oExcept As Exception
            Common.Globals.Functions.ErrorHandler(oExcept)
        End Try
    End Sub

    Private Sub ReportFooter1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportFooter1.Format
        Try
            ' The grand total is recomputed from the three footer totals, not from the row totals.
            txtGrandTotal.Value = txtTotalSmall.Value + txtTotalMedium.Value + txtTotalLarge.Value
        Catch oExcept As Exception
            Common.Globals.Functions.ErrorHandler(oExcept)
        End Try
    End Sub
End Class
