' Lays out a report of course meeting rows (course, CRN, dates, days, times, location, enrollment,
' credit hours) and marks time block violations. Settings pushed in through the write-only
' properties before the run control the term label, the comment, the user-defined-field subreport
' and the bolding. ReportStart applies the company name and the user's date and time formats. For
' each record, FetchData captures the CourseID, and Detail.Format then uses that ID to load the
' UDF subreport and, when ShowAll is on, bolds every field of a row flagged as a violation. Each
' event handler passes exceptions to Functions.ErrorHandler instead of letting them leave the
' event.
Option Explicit On
Option Strict On

Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class rptTimeBlockViolationsByInstructor


#Region "Class Level Declarations"

    Dim strReportName As String = "Time Block Violations"
    ''' <summary>
    ''' Set for each record in FetchData and read in Detail_Format for the same row, so the UDF
    ''' lookup relies on FetchData running first.
    ''' </summary>
    Dim intCourseID As Integer
    Dim blnShowUDFs As Boolean
    ''' <summary>
    ''' Created on the first row formatted with ShowAll on, then reused for later rows; both fonts
    ''' are built from txtNotes' font, so they share its family and size.
    ''' </summary>
    Dim fontRegular As System.Drawing.Font
    Dim fontBold As System.Drawing.Font

#End Region

    Public WriteOnly Property ReportComment() As String
        Set(ByVal value As String)
            txtReportComment.Value = value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Public WriteOnly Property Term As String
        Set(value As String)
            lblTerm.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Read only in Detail_Format and False by default, so the UDF subreport and its label stay
    ''' hidden unless this is set before the run.
    ''' </summary>
    Public WriteOnly Property ShowUDFs As Boolean
        Set(value As Boolean)
            blnShowUDFs = value
        End Set
    End Property

    ''' <summary>
    ''' When False, Detail_Format leaves every field's font as designed; when True, each row's
    ''' fields switch between regular and bold by the row's Violation flag.
    ''' </summary>
    Public Property ShowAll As Boolean

#Region "Page Header/Footer properties"

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Functions.GetReportFooterDate

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two page-number text boxes into one label, e.g. values 3 and 12 give "Page
            ' 3 of 12".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception
            Functions.ErrorHandler(ex)

        End Try
    End Sub

    Private Sub rptTimeBlockViolationsByInstructor_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Try
            ' A value that cannot convert to Integer makes CType throw; the exception goes to the
            ' handler and intCourseID keeps the previous row's value.
            intCourseID = CType(Me.Fields.Item("CourseID").Value, Integer)

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptTimeBlockViolationsByInstructor_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            Me.lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            Me.lblTELLERA.Text = DataAccessComponent.TELLERAProduct
            ' The formats come from the current user's settings, so times and dates print in that
            ' user's chosen style.
            txtStartTime.OutputFormat = Variables.TELLERAUser.FormatTime
            txtEndTime.OutputFormat = Variables.TELLERAUser.FormatTime
            txtStartDate.OutputFormat = Variables.TELLERAUser.FormatDateShort
            txtEndDate.OutputFormat = Variables.TELLERAUser.FormatDateShort


        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(sender As Object, e As System.EventArgs) Handles Detail.Format
        Try
            If blnShowUDFs Then
                Dim dvUDFs As DataView = LocalList.UserDefinedFields(Constants.ParentType.TimeBlocking, intCourseID, False)

                ' An empty view hides both the subreport and its label, so no blank UDF heading
                ' prints for that row.
                If dvUDFs.Count > 0 Then
                    Dim rptUDFs As New rptUDFs
                    rptUDFs.DataSource = dvUDFs

                    ' A new rptUDFs instance is built for each row, so one row's UDF data is never
                    ' carried into another.
                    subUDFs.Report = CType(rptUDFs, DataDynamics.ActiveReports.ActiveReport)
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

            If ShowAll Then
                If fontRegular Is Nothing Then fontRegular = New System.Drawing.Font(txtNotes.Font, Drawing.FontStyle.Regular)
                If fontBold Is Nothing Then fontBold = New System.Drawing.Font(txtNotes.Font, Drawing.FontStyle.Bold)
                ' Every field is set in both cases because the detail controls are reused for each
                ' row; a plain row after a violating row must get the regular font back or it
                ' would stay bold.
                SetFont(CType(Me.Fields.Item("Violation").Value, Boolean), txtCourse, fontRegular, fontBold)
                SetFont(CType(Me.Fields.Item("Violation").Value, Boolean), txtCRN, fontRegular, fontBold)
                SetFont(CType(Me.Fields.Item("Violation").Value, Boolean), txtCourseTitle, fontRegular, fontBold)
                SetFont(CType(Me.Fields.Item("Violation").Value, Boolean), txtCourseType, fontRegular, fontBold)
                SetFont(CType(Me.Fields.Item("Violation").Value, Boolean), txtStartDate, fontRegular, fontBold)
                SetFont(CType(Me.Fields.Item("Violation").Value, Boolean), txtEndDate, fontRegular, fontBold)
                SetFont(CType(Me.Fields.Item("Violation").Value, Boolean), txtDays, fontRegular, fontBold)
                SetFont(CType(Me.Fields.Item("Violation").Value, Boolean), txtStartTime, fontRegular, fontBold)
                SetFont(CType(Me.Fields.Item("Violation").Value, Boolean), txtEndTime, fontRegular, fontBold)
                SetFont(CType(Me.Fields.Item("Violation").Value, Boolean), txtEstimatedEnrollment, fontRegular, fontBold)
                SetFont(CType(Me.Fields.Item("Violation").Value, Boolean), txtActualEnrollment, fontRegular, fontBold)
                SetFont(CType(Me.Fields.Item("Violation").Value, Boolean), txtLocation, fontRegular, fontBold)
                SetFont(CType(Me.Fields.Item("Violation").Value, Boolean), txtCreditHours, fontRegular, fontBold)
                SetFont(CType(Me.Fields.Item("Violation").Value, Boolean), txtCrossList, fontRegular, fontBold)
                SetFont(CType(Me.Fields.Item("Violation").Value, Boolean), txtState, fontRegular, fontBold)
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the bold font for a violating row and the regular font otherwise, so the caller
    ''' passes both fonts each time.
    ''' </summary>
    Private Sub SetFont(blnViolation As Boolean, ctl As DataDynamics.ActiveReports.TextBox, fntRegular As System.Drawing.Font, fntBold As System.Drawing.Font)
        If blnViolation Then
            ctl.Font = fntBold
        Else
            ctl.Font = fntRegular
        End If
    End Sub
#End Region

End Class
