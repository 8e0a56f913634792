' Builds the room features report from global settings and the bound rows. The header, footer and
' report-start handlers fill labels from settings, and the report start also shows or hides the
' academic fields according to the license keys. The detail band hides repeated room entries by
' comparing each row against the last room it showed. Every handler passes exceptions to
' Functions.ErrorHandler.
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.SqlDtos

Partial Public Class rptRoomFeatures

    ''' <summary>
    ''' Room value of the most recent row whose room and description were shown; Detail_Format
    ''' compares each row against it.
    ''' </summary>
    Private strRoomDescription As String
    ''' <summary>
    ''' Set once when the report is built, so a room title of "Room" gives "Room Features".
    ''' </summary>
    Private strReportName As String = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Features"

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

#Region " Page Procedures "

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.Format

        Try
            lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
            lblReportTitle.Text = strReportName
            lblRoom.Text = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular
            lblRoomDescription.Text = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Description"
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format

        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
        Try
            ' For example, page number 2 and page count 5 give "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region " Detail Procedures "

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format

        Try

            ' Room and description are shown only when the room differs from the last one shown,
            ' so rows A, A, B show them on rows one and three.
            If strRoomDescription <> txtRoom.Value Then
                strRoomDescription = txtRoom.Value
                txtRoom.Visible = True
                txtDescription.Visible = True
            Else
                txtRoom.Visible = False
                txtDescription.Visible = False
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub
#End Region

    Private Sub rptRoomFeatures_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Try

            Me.lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct

            ' The academic label and field are both visible only when the license keys include
            ' Academic.
            Me.lblAcademic.Visible = (TELLERA.Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.Academic))
            Me.txtAcademic.Visible = (TELLERA.Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.Academic))

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

End Class
