' Prints a report of rooms under each domain, with titles, company name and product label taken
' from shared settings. Report start, page header, page footer and detail events each fill their
' own labels, and the detail handler remembers the last domain printed so a domain heading appears
' only once for consecutive rows.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class rptDomainRooms

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' Built once per report instance by joining the singular domain title, a space and the plural
    ''' room title.
    ''' </summary>
    Private strReportName As String = Variables.TELLERASettings.DomainTitleSingular & " " & Variables.TELLERASettings.RoomTitlePlural
    ''' <summary>
    ''' The last domain description shown; it starts empty, so the first row with any description
    ''' displays it.
    ''' </summary>
    Private strDomain As String = ""

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

        Try

            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblReportTitle.Text = strReportName
            lblRoom.Text = Variables.TELLERASettings.RoomTitleSingular

        Catch ex As Exception

            ' The exception is handed to the shared handler instead of leaving this event.
            Functions.ErrorHandler(ex)

        End Try

    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try

            lblReportFooterDate.Text = Functions.GetReportFooterDate()

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

        Try

            ' Produces text such as "Page 2 of 5" from the two page-number fields.
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        ' For rows A, A, B the description prints on rows one and three and is hidden on row two.
        If txtDomainDescription.Text <> strDomain Then
            strDomain = txtDomainDescription.Text
            txtDomainDescription.Visible = True
        Else
            txtDomainDescription.Visible = False
        End If

    End Sub

    Private Sub rptDomainRooms_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Try

            lblCampusDomain.Text = Variables.TELLERASettings.DomainTitleSingular
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

End Class
