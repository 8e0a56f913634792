' Builds a report of Exchange mailboxes listed by room, with the room word taken from the
' configured singular room title. The header captions, footer date, page caption and product label
' are filled in as the report engine formats and prints each section. The room and description
' fields are shown only when a detail row's room differs from the row before, using a room value
' held between rows.
Imports TELLERA.Common.Globals

Public Class rptRoomExchangeMailboxes

    ''' <summary>
    ''' Holds the room value of the last detail row that showed its room, so later rows can be
    ''' compared with it.
    ''' </summary>
    Private strRoomDescription As String
    ''' <summary>
    ''' Built once, when the instance is created, from the room title setting.
    ''' </summary>
    Private strReportName As String = Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " " & "Exchange Mailboxes"

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

        Try

            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            lblReportTitle.Text = strReportName
            '' get dynamic name for report heading -- this may have been change by the client.
            lblRoom.Text = Common.Globals.Variables.TELLERASettings.RoomTitleSingular
            lblRoomDescription.Text = Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " " & "Description"
            lblRoomID.Text = Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " " & "ID"

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try
            'only the current date, do not include time portion returned.
            lblReportFooterDate.Text = GetReportFooterDate()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two page fields' current text, so a page field of 3 and a total of 7 give
            ' "Page 3 Of 7".
            lblPages.Text = "Page " & txtPageNumber.Text & " Of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        try

            ' Works on consecutive rows only: for rooms A, A, B the fields show on the first and
            ' third rows.
            If strRoomDescription <> txtRoom.Value
                strRoomDescription = txtRoom.Value
                txtRoom.Visible = True
                txtDescription.Visible = True
            Else
                txtRoom.Visible = False
                txtDescription.Visible = False
            End if


        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptRoomExchangeMailboxes_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            ' Set once when the report starts, not on each page.
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
