' Fills in header and footer text for a room statistics report. The title is built from a
' configured singular room title. ReportStart fills the company, building, title and product
' labels. Each page footer gets a date on Format and a "Page X of Y" label on BeforePrint. Every
' event handler passes exceptions to the common error handler.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects

Partial Public Class rptRoomStatisticsSummaryByBuilding

    ''' <summary>
    ''' Computed by the field initializer when the instance is created, so a setting of "Room" gives
    ''' "Room Statistics"; ReportStart and ReportName both reuse it.
    ''' </summary>
    Private strReportName As String = Variables.TELLERASettings.RoomTitleSingular & " Statistics"

#Region "Report Properties"
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            ' The value goes straight into the comment text box and cannot be read back through
            ' this property.
            txtReportComment.Value = Value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property
#End Region

#Region "Code to Set Page X of Y at Runtime"

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try

            'set the page footer date
            lblReportFooterDate.Text = Functions.GetReportFooterDate()

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Combines the page-number and page-count text boxes as they stand when this footer
            ' prints, e.g. "Page 3 of 10".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptRoomStatisticsSummaryByBuilding_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try

            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular
            lblReportTitle.Text = strReportName
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

#End Region

#Region " ActiveReport Designer generated code"

    Public Sub New()
        MyBase.New()

        'This call is required by the Active Report designer.
        InitializeComponent()

    End Sub

#End Region

End Class
