' Fills an ActiveReports service order listing with captions and formats from settings, then
' styles each detail row from its data fields. ReportStart runs before any section and sets the
' labels and the date and time output formats from the current user's preferences. The page header
' and footer handlers refresh the company, group and page text on every page, and Detail_Format
' styles each row. Every handler passes exceptions to ErrorHandler instead of letting them leave
' the event.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions
Imports DataDynamics.ActiveReports
Public Class rptServiceOrderManagement

    ''' <summary>
    ''' Exposed read-only through ReportName and never changed inside this class.
    ''' </summary>
    Private strReportName As String = "Service Order Management"
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERASettings.CompanyName
            lblGroup.Text = TELLERASettings.GroupTitleSingular
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Builds text such as "Page 3 of 12" from the current text of the two page-number
            ' boxes.
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptServiceOrderManagement_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            lblGroup.Text = TELLERASettings.GroupTitleSingular
            lblBuildingRoom.Text = TELLERASettings.BuildingTitleSingular & "/" & TELLERASettings.RoomTitleSingular
            txtDate.OutputFormat = TELLERAUser.FormatDateShortPlusDay
            txtTimeStart.OutputFormat = TELLERAUser.FormatTime
            txtTimeEnd.OutputFormat = TELLERAUser.FormatTime
            txtDateChanged.OutputFormat = TELLERAUser.FormatDateTimeShort
            lblTELLERA.Text = Global.TELLERA.Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            Dim fontForeColor As System.Drawing.Font
            ' A nonzero Deleted flag or a Closed status strikes out the whole row; otherwise the
            ' row uses the Regular font.
            If Fields("Deleted").Value <> 0 OrElse Fields("StatusTypeID").Value = StatusType.Closed Then
                ' One font is built per row and shared by all twelve detail boxes, so they always
                ' match.
                fontForeColor = New System.Drawing.Font("Arial", 8, Drawing.FontStyle.Strikeout)
            Else
                fontForeColor = New System.Drawing.Font("Arial", 8, Drawing.FontStyle.Regular)
            End If

            txtState.Font = fontForeColor
            txtReviewed.Font = fontForeColor
            txtDate.Font = fontForeColor
            txtGroupName.Font = fontForeColor
            txtBuilding.Font = fontForeColor
            txtRoom.Font = fontForeColor
            txtCategory.Font = fontForeColor
            txtService.Font = fontForeColor
            txtTimeStart.Font = fontForeColor
            txtTimeEnd.Font = fontForeColor
            txtDateChanged.Font = fontForeColor
            txtChangedBy.Font = fontForeColor

            ' Zero means no color. For example, -65536 becomes opaque red through FromArgb, while
            ' 0 falls back to an empty Color, so the box has no set background.
            If Fields("StateColor").Value <> 0 Then
                txtState.BackColor = System.Drawing.Color.FromArgb(CInt(Fields("StateColor").Value))
            Else
                txtState.BackColor = New System.Drawing.Color()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
