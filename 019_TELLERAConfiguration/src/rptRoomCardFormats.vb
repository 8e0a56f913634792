' Prints one section per room card format, each with a subreport listing that format's fields. The
' caller must set RoomCardFields before the report runs. For each detail record, FetchData stores
' the record's ID, then Detail_Format filters the shared field view by that ID and binds it to a
' new rptRoomCardFormatFields subreport. Every event handler passes exceptions to ErrorHandler
' instead of letting them escape.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class rptRoomCardFormats
    Private strRoomDescription As String
    Private strReportName As String
    Private dvwFields As DataView

    ''' <summary>
    ''' Carries the current record's ID from FetchData to Detail_Format.
    ''' </summary>
    Private intFormatID As Integer

    Public Sub New()
        MyBase.New()

        strReportName = TELLERASettings.RoomTitleSingular & " Card Formats"

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' Only the reference is stored, so the caller's view is refiltered for each format and is left
    ''' filtered to the last format printed.
    ''' </summary>
    Public WriteOnly Property RoomCardFields() As DataView
        Set(ByVal Value As DataView)
            dvwFields = Value
        End Set
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERASettings.CompanyName
            lblReportTitle.Text = strReportName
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
#Region "  PageFooter"


    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' With page 2 of 5 this gives "Page 2 of 5", built from the page-number and page-count
            ' text boxes.
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptRoomCardFormats_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Try
            ' If ID is null, CInt throws, ErrorHandler is called, and the previous format's ID
            ' stays in place.
            intFormatID = CInt(Me.Fields("ID").Value)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

    Private Sub rptRoomCardFormats_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' "f2" shows margins with two decimals, so 0.5 prints as 0.50.
            txtHeaderMargin.OutputFormat = "f2"
            txtFieldMargin.OutputFormat = "f2"


            lblTELLERA.Text = DataAccessComponent.TELLERAProduct

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        Try
            Dim SR As New rptRoomCardFormatFields()

            ' For ID 7 the filter is "FormatID = 7". If RoomCardFields was never set, dvwFields is
            ' Nothing, so this line throws and ErrorHandler is called.
            dvwFields.RowFilter = "FormatID = " & intFormatID

            SR.DataSource = dvwFields
            rptFields.Report = SR
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
