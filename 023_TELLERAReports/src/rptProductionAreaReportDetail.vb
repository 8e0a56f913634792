' Lays out a production report with ActiveReports, one detail row per service order, and can
' attach an optional user-defined-fields subreport to each row. ReportStart sets captions and date
' and time formats from the shared settings and user preferences. FetchData stores each row's
' ServiceOrderID so Detail_Format can look up that order's user-defined fields, using the
' connection in TempConnection. Set ShowUDFs and TempConnection before the report runs, because
' Detail_Format reads both for every row. Every handler passes exceptions to ErrorHandler, so a
' failing row does not stop the report.
Option Explicit On 

Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables
Imports DataDynamics.ActiveReports
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports TELLERA.Common.Data
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.LocalList

Public Class rptProductionAreaReportDetail

    ''' <summary>
    ''' Serves as both the value of ReportName and the printed report title.
    ''' </summary>
    Private strReportName As String = "Production Report"
    Private intServiceOrderID As Integer
    
    Public WriteOnly Property ReportComment() As String

        Set(ByVal Value As String)
            Me.txtReportComment.Value = Value
        End Set

    End Property

    Public ReadOnly Property ReportName() As String

        Get
            Return strReportName
        End Get

    End Property

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format

        Try
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try

    End Sub
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint

        Try

            ' For example, a page number of 3 and a page count of 10 give "Page 3 of 10".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try

    End Sub
    Private Sub rptProductionAreaReportDetail_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData

        Try
            ' Keeps the current row's ServiceOrderID for Detail_Format, which loads that order's
            ' user-defined fields in the same record cycle.
            intServiceOrderID = CType(Fields.Item("ServiceOrderID").Value, Integer)
           
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try

    End Sub

    Private Sub rptProductionAreaReportDetail_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart

        Try

            ' The group and room captions come from configurable singular titles, so the column
            ' headings follow the installation's terminology.
            lblGroup.Text = TELLERASettings.GroupTitleSingular & "/Event"
            lblRoom.Text = TELLERASettings.RoomTitleSingular & "/Status"

            lblCompanyName.Text = TELLERASettings.CompanyName
            lblReportTitle.Text = strReportName
            txtBookingDate.OutputFormat = TELLERAUser.FormatDateLong
            txtTimeSOStart.OutputFormat = TELLERAUser.FormatTime
            txtTimeSOEnd.OutputFormat = TELLERAUser.FormatTime
            txtTimeEventStart.OutputFormat = TELLERAUser.FormatTime
            txtTimeEventEnd.OutputFormat = TELLERAUser.FormatTime
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct


        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try

    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        Try

            ' Rows with category code "RES" show the event start and end times. Every other code
            ' shows the service-order times instead, so only one pair of time boxes is visible per
            ' row.
            If Fields.Item("ResourceCategoryTypeCode").Value = "RES" Then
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

            If _ShowUDFs Then
                ' Queries through _TempConnection for every detail row, so the connection must be
                ' usable before rendering starts when ShowUDFs is True.
                Dim dvUDFs As DataView = LocalList.UserDefinedFields(_TempConnection, ParentType.ResourceItemServiceOrder, intServiceOrderID, False)
                If dvUDFs.Count = 0 Then
                    subUDFs.Visible = False
                    ' Moving the notes up to the subreport's top closes the gap that the hidden
                    ' subreport would otherwise leave.
                    txtNotes.Top = subUDFs.Top
                Else
                    subUDFs.Visible = True
                    ' A new subreport instance is bound to each row's own field list.
                    Dim mySubReport As New rptBanquetEventOrderUDFs
                    mySubReport.DataSource = dvUDFs
                    subUDFs.Report = mySubReport
                    ' Places the notes directly below the visible subreport so the two do not
                    ' overlap.
                    txtNotes.Top = subUDFs.Top + subUDFs.Height
                End If
            Else
                subUDFs.Visible = False
                txtNotes.Top = subUDFs.Top
            End If

        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try

    End Sub

#Region "Properties"

    Public Property ShowUDFs() As Boolean
        Get
            Return _ShowUDFs
        End Get
        Set(ByVal Value As Boolean)
            _ShowUDFs = Value
        End Set
    End Property

    Private _ShowUDFs As Boolean

    Public Property TempConnection() As SqlConnection
        Get
            Return _TempConnection
        End Get
        Set(ByVal Value As SqlConnection)
            _TempConnection = Value
        End Set
    End Property

    Private _TempConnection As SqlConnection

#End Region

End Class
