' Formats a report of excluded resources grouped by room. The page header fills its labels from
' the configured company name and room title, and the footer shows a date and "Page x of y". Each
' detail row hides its room and description when the room matches the row before it, and the
' product label is set when the report starts. Every handler passes exceptions to ErrorHandler, so
' a formatting failure does not end the run.
Imports TELLERA.Common
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables

Partial Public Class rptRoomExcludedResources


#Region " Private Properties "

    ''' <summary>
    ''' Holds the room of the last detail row whose room was shown, so that later rows can be
    ''' compared with it.
    ''' </summary>
    Private strRoomDescription As String
    ''' <summary>
    ''' Built once per report instance from the singular room title; with a title of "Room" the name
    ''' becomes "Room Excluded Resources".
    ''' </summary>
    Private strReportName As String = TELLERASettings.RoomTitleSingular & " Excluded Resources"

#End Region
#Region " Public Properties "

#End Region
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

#Region " Sub Routines "

#Region " Report Control Events "

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

        Try

            Me.lblCompanyName.Text = TELLERASettings.CompanyName
            Me.lblReportTitle.Text = strReportName
            Me.lblRoom.Text = TELLERASettings.RoomTitleSingular
            Me.lblRoomDescription.Text = (TELLERASettings.RoomTitleSingular & " Description")

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try

            Me.lblReportFooterDate.Text = GetReportFooterDate()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

        Try

            ' Built from the page number and page count fields just before the footer prints; for
            ' example, 2 and 5 give "Page 2 of 5".
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        Try

            ' Only a repeat of the room directly before is hidden, so rows must arrive grouped by
            ' room; rooms A, A, B show A, then blank, then B.
            If Me.strRoomDescription <> txtRoom.Value Then

                ' Remembers the shown room so the next row with the same room hides its room and
                ' description.
                Me.strRoomDescription = txtRoom.Value
                Me.txtRoom.Visible = True
                Me.txtDescription.Visible = True

            Else

                Me.txtRoom.Visible = False
                Me.txtDescription.Visible = False

            End If


        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub rptRoomExcludedResources_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


#End Region

#End Region

End Class
