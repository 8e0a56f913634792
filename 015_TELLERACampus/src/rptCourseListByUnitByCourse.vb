' Builds a course list report in which each detail row can show a subreport of the course's user
' defined fields. ReportStart fills the header labels and the date and time formats from global
' settings. For each row, FetchData stores the row's CourseID in intCourseID, and Detail_Format
' then reads that ID to load the fields. The caller must set ShowUDFs before the report runs,
' because Detail_Format checks the flag on every row. Each event handler passes any exception to
' the shared ErrorHandler.
Option Strict Off

Partial Public Class rptCourseListByUnitByCourse
    Inherits DataDynamics.ActiveReports.ActiveReport
    ''' <summary>
    ''' Returned by the ReportName property and never changed inside this class.
    ''' </summary>
    Dim strReportName As String = "Course List"
    ''' <summary>
    ''' Set by FetchData and read by Detail_Format, so the fetch for a row must happen before that
    ''' row is formatted.
    ''' </summary>
    Dim intCourseID As Integer
    ''' <summary>
    ''' Starts as False, so the user defined fields stay hidden unless a caller sets ShowUDFs to
    ''' True.
    ''' </summary>
    Dim blnShowUDFs As Boolean

#Region " Properties "
    '********************************************************************************
    '*
    '* Procedure:   ReportComment
    '*
    '* Description: Set the report comment.
    '*
    '********************************************************************************
    Public WriteOnly Property ReportComment() As String
        Set(ByVal value As String)

            ' Stored as the value of a text box, not as a label caption.
            Me.txtReportComment.Value = value

        End Set
    End Property
    '********************************************************************************
    '*
    '* Procedure:   ReportName
    '*
    '* Description: Get the report name.
    '*
    '********************************************************************************
    Public ReadOnly Property ReportName() As String
        Get

            Return Me.strReportName

        End Get
    End Property
    '********************************************************************************
    '*
    '* Procedure:   Term
    '*
    '* Description: Set the term.
    '*
    '********************************************************************************
    Public WriteOnly Property Term() As String
        Set(ByVal Value As String)

            ' The term text is shown as given, with no formatting or checks.
            Me.lblTerm.Text = Value

        End Set
    End Property

    '********************************************************************************
    '*
    '* Procedure:   ShowUDFs
    '*
    '* Description: Show user defined fields.
    '*
    '********************************************************************************
    Public WriteOnly Property ShowUDFs() As Boolean
        Set(ByVal Value As Boolean)

            Me.blnShowUDFs = Value

        End Set
    End Property
#End Region

    '********************************************************************************
    '*
    '* Procedure:   PageFooter_Format
    '*
    '* Description: Set the report footer date.
    '*
    '********************************************************************************
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Try
            lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    '********************************************************************************
    '*
    '* Procedure:   PageFooter_BeforePrint
    '*
    '* Description: Sets the page total.
    '*
    '********************************************************************************
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint

        Try
            ' Joins the two page number text boxes into one caption; for example, 3 and 12 give
            ' "Page 3 of 12".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    '********************************************************************************
    '*
    '* Procedure:   rptCourseListByUnitByCourse_FetchData
    '*
    '* Description: Gets the course ID of the current row.
    '*
    '********************************************************************************
    Private Sub rptCourseListByUnitByCourse_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData

        Try
            ' A DBNull or non-numeric CourseID makes CInt throw, and intCourseID then keeps the
            ' previous row's ID for this row's user defined fields.
            Me.intCourseID = CInt(Me.Fields("CourseID").Value)
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    '********************************************************************************
    '*
    '* Procedure:   rptCourseListByUnitByCourse_ReportStart
    '*
    '* Description: Set company name, product name and date and time formats.
    '*
    '********************************************************************************
    Private Sub rptCourseListByUnitByCourse_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Try
            ' The company name and product name come from global settings, so every report shows
            ' the same header.
            Me.lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName

            Me.lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct

            ' Start and end times use the current user's time format.
            Me.txtStartTime.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            Me.txtEndTime.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime

            ' Start and end dates use the current user's short date format.
            Me.txtStartDate.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort
            Me.txtEndDate.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    '********************************************************************************
    '*
    '* Procedure:   Detail_Format
    '*
    '* Description: Show only user defined fields with data.
    '*
    '********************************************************************************
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        Try
            Dim dvwUserDefinedFields As DataView
            Dim rptUDFReport As rptUDFs

            ' Visibility is set in every branch because the same detail controls are formatted
            ' again for each row, and a row should not inherit the previous row's state.
            If Me.blnShowUDFs = True Then
                'get the user defined fields for this course.
                dvwUserDefinedFields = TELLERA.Common.LocalList.UserDefinedFields(TELLERA.Common.Constants.ParentType.Course, intCourseID, False)
                ' When a course has no user defined fields, both the subreport and its caption are
                ' hidden, so no empty heading appears.
                If dvwUserDefinedFields.Count > 0 Then
                    ' A new subreport instance is created for each row that has fields, so each
                    ' row binds only to its own course's data.
                    rptUDFReport = New rptUDFs

                    ' The DataView from LocalList becomes the subreport's data source without
                    ' being copied into another structure.
                    rptUDFReport.DataSource = dvwUserDefinedFields

                    Me.subUDFs.Report = rptUDFReport

                    ' The caption label is shown only together with the subreport it introduces.
                    Me.subUDFs.Visible = True
                    Me.lblUDFs.Visible = True
                Else
                    Me.subUDFs.Visible = False
                    Me.lblUDFs.Visible = False
                End If
            Else
                ' When ShowUDFs is off, no lookup is done and both controls are hidden.
                Me.subUDFs.Visible = False
                Me.lblUDFs.Visible = False
            End If

        Catch ex As Exception
            ' Any error in the lookup or in building the subreport goes to the shared handler,
            ' like the other events.
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
