''' <summary>
''' Fills a room-calculations report with its labels, a page footer and detail rows, taking the
''' names and titles from global settings. ReportStart sets the product label. The header and footer
''' Format handlers fill the titles and the footer date. Detail.Format shows the room and
''' description only on the first row of each run of equal room values. Every handler passes
''' exceptions to the shared error handler, so the report keeps printing.
''' </summary>
Public Class rptRoomCalculations

    ''' <summary>
    ''' Room value of the last detail row that showed its room and description.
    ''' </summary>
    Dim strRoomDescription As String
    ''' <summary>
    ''' Built once from the singular room title, e.g. "Room" gives "Room Calculations", and reused
    ''' by ReportName and the header.
    ''' </summary>
    Dim strReportName As String = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Calculations"

    Public ReadOnly Property ReportName As String
        Get
            Return strReportName
        End Get
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            Me.lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
            Me.lblReportTitle.Text = strReportName
            Me.lblRoom.Text = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular
            Me.lblRoomDescription.Text = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Description"
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            Me.lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the page fields, e.g. 2 and 5 give "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' Rows with the same room next to each other show it once; a room that comes back
            ' after another room is shown again.
            If strRoomDescription <> txtRoom.Value Then
                strRoomDescription = txtRoom.Value
                txtRoom.Visible = True
                txtDescription.Visible = True
            Else
                txtRoom.Visible = False
                txtDescription.Visible = False
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptRoomCalculations_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            Me.lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
