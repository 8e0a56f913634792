' Produces a course list report in which each detail row can show that course's user-defined
' fields in a subreport. ReportStart fills the header labels and applies the user's time and date
' formats once. For each record, FetchData stores the CourseID before Detail_Format uses it, so
' the UDF lookup always matches the row being formatted. The ShowUDFs flag must be set before the
' report runs. Each handler passes any exception to ErrorHandler rather than stopping the report.
Option Explicit On

Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LocalList
Imports TELLERA.Common.Constants

Public Class rptCourseListByLocation

    Private strReportName As String = "Course List"
    ''' <summary>
    ''' Holds the CourseID of the current record; FetchData writes it and Detail_Format reads it.
    ''' </summary>
    Private intCourseID As Integer
    ''' <summary>
    ''' Defaults to False, so the UDF subreport stays hidden unless ShowUDFs is set to True.
    ''' </summary>
    Private blnShowUDFs As Boolean

#Region  "Properties"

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

    Public WriteOnly Property Term() As String
        Set(ByVal value As String)
            lblTerm.Text = value
        End Set
    End Property

    Public WriteOnly Property ShowUDFs() As Boolean
        Set(ByVal Value As Boolean)
            blnShowUDFs = Value
        End Set
    End Property

#End Region

#Region  "PageFooter Events"

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Combines the page number and page count boxes, for example "Page 2 of 5".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptCourseListByLocation_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Try
            ' If reading the field fails, ErrorHandler runs and intCourseID keeps the previous
            ' record's value.
            intCourseID = Fields("CourseID").Value
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptCourseListByLocation_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            lblCompanyName.Text = TELLERASettings.CompanyName
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct
            ' The time and date formats come from the current user's settings and are set once for
            ' the whole run.
            txtStartTime.OutputFormat = TELLERAUser.FormatTime
            txtEndTime.OutputFormat = TELLERAUser.FormatTime
            txtStartDate.OutputFormat = TELLERAUser.FormatDateShort
            txtEndDate.OutputFormat = TELLERAUser.FormatDateShort
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            If blnShowUDFs Then
                Dim dvUDFs As DataView = UserDefinedFields(ParentType.Course, intCourseID, False)

                ' Control visibility carries over between detail records, so every branch sets
                ' both controls. A record with no UDFs then hides the subreport even after an
                ' earlier record showed it.
                If dvUDFs.Count > 0 Then
                    Dim rptUDFs As rptUDFs = New rptUDFs
                    rptUDFs.DataSource = dvUDFs
                    Me.subUDFs.Report = rptUDFs
                    Me.subUDFs.Visible = True
                    lblUDFs.Visible = True
                Else
                    Me.subUDFs.Visible = False
                    lblUDFs.Visible = False
                End If
            Else
                Me.subUDFs.Visible = False
                lblUDFs.Visible = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
