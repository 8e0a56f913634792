' Prints a course list, with an optional subreport of user-defined fields under each course.
' Callers set ReportComment, Term and ShowUDFs before running it. ReportStart fills the header
' from global settings and applies the user's date and time formats. For each row, FetchData
' stores the CourseID, and Detail_Format uses it to load and show that course's user-defined
' fields. The page footer prints the date and "Page x of y", and every handler sends exceptions to
' the shared ErrorHandler.
Option Explicit On
Option Strict On

Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccessComponent
Public Class rptCourseListBySubject
    Private strReportName As String = "Course List"
    ''' <summary>
    ''' Holds the CourseID of the row most recently fetched; it is the only link between FetchData
    ''' and Detail_Format.
    ''' </summary>
    Private intCourseID As Integer

    ''' <summary>
    ''' This defaults to False, so the user-defined fields stay hidden unless the caller sets
    ''' ShowUDFs first.
    ''' </summary>
    Private blnShowUDFs As Boolean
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
    Public WriteOnly Property Term As String
        Set(value As String)
            Me.lblTerm.Text = value
        End Set
    End Property
    Public WriteOnly Property ShowUDFs As Boolean
        Set(value As Boolean)
            Me.blnShowUDFs = value
        End Set
    End Property

#Region "Page Handlers"
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            Me.lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' set the page text
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Do not Loop"

    Private Sub rptCourseListBySubject_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Try
            ' If CourseID is null or not numeric, CInt throws, the error is reported and
            ' intCourseID keeps the previous row's value.
            intCourseID = CInt(Me.Fields("CourseID").Value)
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region
#Region "Report Events"
    Private Sub rptCourseListBySubject_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        Try

            Me.lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
            Me.lblTELLERA.Text = TELLERAProduct

            ' These use the current user's format strings, so the printed times and dates follow
            ' that user's preferences.
            Me.txtStartTime.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            Me.txtEndTime.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            Me.txtStartDate.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort
            Me.txtEndDate.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format
        Try
            If blnShowUDFs = True Then
                Dim dvUDFs As DataView
                dvUDFs = TELLERA.Common.LocalList.UserDefinedFields(Common.Constants.ParentType.Course, intCourseID, False)

                ' A fresh rptUDFs is built for each course that has at least one field; with none,
                ' the subreport and its label are hidden.
                If dvUDFs.Count > 0 Then
                    Dim rUDFs As New rptUDFs
                    rUDFs.DataSource = dvUDFs

                    Me.subUDFs.Report = rUDFs
                    Me.subUDFs.Visible = True
                    Me.lblUDFs.Visible = True
                Else
                    Me.subUDFs.Visible = False
                    Me.lblUDFs.Visible = False
                End If
            Else
                ' Visibility is set on every row because an earlier row may have made these
                ' controls visible.
                Me.subUDFs.Visible = False
                Me.lblUDFs.Visible = False
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub
#End Region

End Class
