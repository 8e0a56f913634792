' Prints a course list, optionally with each course's user-defined fields. ReportStart fills the
' header labels and applies the current user's date and time formats before any rows print. For
' each record, FetchData stores the CourseID in intCourseID, and Detail_Format then reads it to
' load that course's fields into a subreport. The caller must set ShowUDFs before the report runs,
' because Detail_Format checks it for every row. The footer prints the date and a "Page x of y"
' line, and every handler passes exceptions to the shared ErrorHandler.
Imports System.Drawing.Printing

Public Class rptCourseListByCourseType

#Region " Class Level Member Variables "

    ''' <summary>
    ''' Returned by ReportName and never changed in this class.
    ''' </summary>
    Private strReportName As String = "Course List"
    ''' <summary>
    ''' Set by FetchData for each record and read by Detail_Format.
    ''' </summary>
    Private intCourseID As Integer
    ''' <summary>
    ''' Defaults to False, so the fields section stays hidden unless a caller turns it on.
    ''' </summary>
    Private blnShowUDFs As Boolean

#End Region

#Region " Class Level Properties "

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
        Set(ByVal Value As String)
            lblTerm.Text = Value
        End Set
    End Property

    Public WriteOnly Property ShowUDFs() As Boolean
        Set(ByVal Value As Boolean)
            blnShowUDFs = Value
        End Set
    End Property

#End Region

#Region " Page Footer Events "

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format
        'Objects: lblReportFooterDate
        Try
            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate()
        Catch eExp As System.Exception
            Common.Globals.Functions.ErrorHandler(eExp)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.BeforePrint
        'Objects lblPages, txtPageNumber, txtNumberOfPages

        Try
            ' Built at BeforePrint from the page-number boxes, so "Page 2 of 5" takes whatever
            ' values they hold at that point.
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch eExp As System.Exception
            Common.Globals.Functions.ErrorHandler(eExp)
        End Try
    End Sub

#End Region

#Region " Report Events "

    Private Sub rptCourseListByCourseType_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        Try
            ' If this read fails, the error is handled and intCourseID keeps the previous record's
            ' value.
            intCourseID = Fields("CourseID").Value
        Catch eExp As System.Exception
            Common.Globals.Functions.ErrorHandler(eExp)
        End Try
    End Sub

    Private Sub rptCourseListByCourseType_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ReportStart
        Try
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
            txtStartTime.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtEndTime.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtStartDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShort
            txtEndDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShort
        Catch eExp As System.Exception
            Common.Globals.Functions.ErrorHandler(eExp)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
        Dim dvUDFs As DataView
        Dim rptCrse As rptUDFs

        Try
            If blnShowUDFs Then
                ' Each row gets its own new rptUDFs.
                dvUDFs = Common.LocalList.UserDefinedFields(Common.Constants.ParentType.Course, intCourseID, False)
                If dvUDFs.Count > 0 Then
                    rptCrse = New rptUDFs
                    rptCrse.DataSource = dvUDFs
                    subUDFs.Report = rptCrse
                    subUDFs.Visible = True
                    lblUDFs.Visible = True
                Else
                    subUDFs.Visible = False
                    lblUDFs.Visible = False
                End If
            Else
                subUDFs.Visible = False
                lblUDFs.Visible = False
            End If

        Catch eExp As System.Exception
            Common.Globals.Functions.ErrorHandler(eExp)
        End Try
    End Sub

#End Region

End Class
