' Lays out an ActiveReports report that lists setup types per room, with titles, the company name
' and the product label taken from global settings. The page header and footer fill in titles, the
' footer date and a "Page X of Y" text, while the detail band prints each row. Detail_Format keeps
' the last room value in strRoomDescription across rows, so rows must arrive ordered by room for
' each room to be grouped together.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common.Data
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals

Public Class rptRoomSetups

#Region "Declarations"

    ''' <summary>
    ''' Last room value printed by Detail_Format; it starts as Nothing, so the first row normally
    ''' shows its room.
    ''' </summary>
    Private strRoomDescription As String
    Private strReportName As String = Variables.TELLERASettings.RoomTitleSingular & " Setups"
    ''' <summary>
    ''' Both fonts are created once and reused for every detail row.
    ''' </summary>
    Private fntRegular As New Font("Arial", 10)
    Private fntBold As New Font("Arial", 10, FontStyle.Bold)

#End Region
#Region "Properties"

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

#End Region
#Region "Methods"

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.Format
        ' Each handler catches its own exceptions and passes them to ErrorHandler.
        Try
            'assign report title text
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblReportTitle.Text = strReportName
            lblRoom.Text = Variables.TELLERASettings.RoomTitleSingular
            lblRoomDescription.Text = Variables.TELLERASettings.RoomTitleSingular & " Description"

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = GetReportFooterDate()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Combines the current page and total page textboxes into one label, for example "Page
            ' 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
        Try
            ' For rows with rooms A, A, B, the room and description show on rows 1 and 3 and are
            ' hidden on row 2.
            If strRoomDescription <> txtRoom.Value Then
                strRoomDescription = txtRoom.Value
                txtRoom.Visible = True
                txtDescription.Visible = True
            Else
                txtRoom.Visible = False
                txtDescription.Visible = False
            End If

            ' A Default value of 0 prints the setup type in regular type; any other value prints
            ' it in bold.
            If Me.Fields("Default").Value = 0 Then
                txtSetupTypeDescription.Font = fntRegular
            Else
                txtSetupTypeDescription.Font = fntBold
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub rptRoomSetups_ReportStart(sender As Object, e As EventArgs) Handles MyBase.ReportStart
        Try
            lblTELLERA.Text = TELLERAProduct

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
