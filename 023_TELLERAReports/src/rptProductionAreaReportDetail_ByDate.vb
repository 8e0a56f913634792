' Defines a report that prints production-area detail rows by date and can embed each service
' order's user-defined fields. ReportStart fills the headers, company name and date/time formats
' from the global settings. FetchData records each row's ServiceOrderID in a field that
' Detail_Format reads for the same row. Detail_Format picks which time pair to show and, when
' ShowUDFs is set, queries the fields through TempConnection, so callers set both properties
' before running the report. Every handler passes its exceptions to Functions.ErrorHandler rather
' than rethrowing.
Imports TELLERA.Common.Globals
Imports TELLERA.Common

Public Class rptProductionAreaReportDetail_ByDate
    Private strReportName As String = "Production Report"
    ''' <summary>
    ''' FetchData sets this for each record and Detail_Format reads it to look up that record's
    ''' user-defined fields.
    ''' </summary>
    Private intServiceOrderID As Integer
#Region " Properties "
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' When True, Detail_Format queries the database for every detail row, so TempConnection must
    ''' also be set.
    ''' </summary>
    Public Property ShowUDFs() As Boolean

    Public Property TempConnection() As SqlClient.SqlConnection
#End Region

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Builds the footer text from the two page-number boxes, for example "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptProductionAreaReportDetail_ByDate_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        Try
            intServiceOrderID = CInt(Fields("ServiceOrderID").Value)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptProductionAreaReportDetail_ByDate_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            ' The header text joins a configurable singular title and a fixed suffix: a
            ' GroupTitleSingular of "Client" gives "Client/Event".
            lblGroup.Text = Variables.TELLERASettings.GroupTitleSingular & "/Event"
            lblRoom.Text = Variables.TELLERASettings.RoomTitleSingular & "/Status"
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblReportTitle.Text = strReportName
            txtBookingDate.OutputFormat = Variables.TELLERAUser.FormatDateLong
            txtTimeSOStart.OutputFormat = Variables.TELLERAUser.FormatTime
            txtTimeSOEnd.OutputFormat = Variables.TELLERAUser.FormatTime
            txtTimeEventStart.OutputFormat = Variables.TELLERAUser.FormatTime
            txtTimeEventEnd.OutputFormat = Variables.TELLERAUser.FormatTime
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' Rows with the code "RES" show event times and every other code shows service-order
            ' times, so each row shows exactly one pair.
            If Fields("ResourceCategoryTypeCode").Value = "RES" Then
                txtTimeEventStart.Visible = True
                txtTimeEventEnd.Visible = True
                txtTimeSOStart.Visible = False
                txtTimeSOEnd.Visible = False
            Else
                txtTimeEventStart.Visible = False
                txtTimeEventEnd.Visible = False
                txtTimeSOStart.Visible = True
                txtTimeSOEnd.Visible = True
            End If

            If ShowUDFs Then
                Dim dvUDFs As DataView = LocalList.UserDefinedFields(TempConnection, TELLERA.Common.Constants.ParentType.SERVICEORDER, intServiceOrderID, False)
                ' With no fields to show, the subreport is hidden and the notes move up into its
                ' place, so no blank gap is left.
                If dvUDFs.Count = 0 Then
                    subUDFs.Visible = False
                    txtNotes.Top = subUDFs.Top
                Else
                    subUDFs.Visible = True
                    ' Each row gets a new subreport bound to its own view, and the notes then
                    ' start at the subreport's bottom edge.
                    Dim rptTempReport As New rptBanquetEventOrderUDFs()
                    rptTempReport.DataSource = dvUDFs
                    subUDFs.Report = rptTempReport
                    txtNotes.Top = subUDFs.Top + subUDFs.Height
                End If
            Else
                ' Uses the same layout as the empty case, so the notes sit where the hidden
                ' subreport would have been.
                subUDFs.Visible = False
                txtNotes.Top = subUDFs.Top
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
