' Renders the rate plan report: the page header and footer show the company name, a footer date
' and a page count, and the detail band prints each plan description only when it changes. At
' report start one view of rate plan calculations is loaded. Each group footer then filters that
' shared view by the group's ID and binds it to a new calculations subreport. Exceptions in most
' handlers go to ErrorHandler.
Imports System.Runtime.InteropServices.Marshal
Imports VB = Microsoft.VisualBasic
Imports TELLERA.Common.Globals
Imports TELLERA.Common.ReportData
Imports TELLERA.Common.DataAccessComponent


Partial Public Class rptRatePlans
    ''' <summary>
    ''' Holds the last description shown in the detail band, which Detail_Format compares each row
    ''' against to hide repeats.
    ''' </summary>
    Private strRatePlan As String = String.Empty
    Private strReportName As String = "Pricing Plans"
    ''' <summary>
    ''' Filled once at report start, then re-filtered in each group footer to feed the subreport.
    ''' </summary>
    Private dvwRatePlanCalculations As DataView
    Private lngCurrentRatePlanID As Integer

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " Properties "

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

#End Region


#Region " Event Handlers "

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            lblCompanyName.Text = TELLERASettings.CompanyName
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
            ' Joins the page-number and page-count fields into one label, for example "Page 2 of
            ' 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' Shows a description only once for a run of identical rows, so rows "A", "A", "B" display
        ' A, blank, B.
        If txtDescription.Text = strRatePlan Then
            txtDescription.Visible = False
        Else
            strRatePlan = txtDescription.Text
            txtDescription.Visible = True
        End If
    End Sub

    Private Sub rptRatePlans_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            ' GroupFooter1_Format depends on this view. If loading fails, the view stays Nothing
            ' and setting its filter there throws into ErrorHandler.
            dvwRatePlanCalculations = RatePlanCalculations()
            lblTELLERA.Text = TELLERAProduct
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub GroupFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format
        Try
            lngCurrentRatePlanID = CInt(ID.Value)
            SubReport1.Report = New rptRatePlansCalculations
            ' For plan ID 7 the filter becomes "RatePlanID = 7", so the subreport sees only that
            ' plan's rows.
            dvwRatePlanCalculations.RowFilter = "RatePlanID = " & lngCurrentRatePlanID.ToString()
            SubReport1.Report.DataSource = dvwRatePlanCalculations
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
