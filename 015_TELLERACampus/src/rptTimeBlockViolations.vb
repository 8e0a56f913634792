' Builds an ActiveReports report of course sections in which rows whose Violation field is true
' can be shown in bold. Callers set Term, ReportComment, ShowUDFs and ShowAll before the report
' runs. ReportStart fills header labels and time and date output formats from the shared settings
' and user objects. For each record, FetchData stores the CourseID and Detail_Format then uses it
' to attach a user-defined-fields subreport and to choose fonts. Every event handler passes
' exceptions to ErrorHandler instead of letting them stop rendering.
Imports System.Data.SqlClient
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Constants
Imports TELLERA.Common.LocalList

Public Class rptTimeBlockViolations

#Region " Variable Declarations "

    Dim strReportName As String = "Time Block Violations"
    ''' <summary>
    ''' Written by FetchData for the current record and read by Detail_Format, so the subreport
    ''' lookup depends on FetchData running first for the same row.
    ''' </summary>
    Dim intCourseID As Integer
    Dim blnShowUDFs As Boolean
    ''' <summary>
    ''' Both fonts are created once, on the first formatted row when ShowAll is set, and then shared
    ''' by every later row and text box.
    ''' </summary>
    Dim fntRegular As System.Drawing.Font
    Dim fntBold As System.Drawing.Font

#End Region

#Region " Report Properties "

    Public WriteOnly Property ReportComment As String
        Set(Value As String)
            Me.txtReportComment.Value = Value
        End Set
    End Property

    Public ReadOnly Property ReportName As String
        Get
            ReportName = strReportName
        End Get
    End Property

    Public WriteOnly Property Term As String
        Set(Value As String)
            Me.lblTerm.Text = Value
        End Set
    End Property

    Public WriteOnly Property ShowUDFs As Boolean
        Set(Value As Boolean)
            blnShowUDFs = Value
        End Set
    End Property

    ''' <summary>
    ''' When False, Detail_Format leaves fonts untouched, so every text box keeps the font set at
    ''' design time.
    ''' </summary>
    Public Property ShowAll As Boolean

#End Region

#Region " Report Events "

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            Me.lblReportFooterDate.Text = GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins the two page counter boxes into one label, for example "Page 3 of 10".
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptTimeBlockViolations_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData

        Try
            ' A DBNull or non-numeric CourseID makes CInt throw; ErrorHandler receives it, and
            ' intCourseID keeps the previous row's value.
            intCourseID = CInt(Fields("CourseID").Value)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub rptTimeBlockViolations_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Try
            Me.lblCompanyName.Text = TELLERASettings.CompanyName
            Me.lblTELLERA.Text = DataAccessComponent.TELLERAProduct
            Me.txtStartTime.OutputFormat = TELLERAUser.FormatTime
            Me.txtEndTime.OutputFormat = TELLERAUser.FormatTime
            Me.txtStartDate.OutputFormat = TELLERAUser.FormatDateShort
            Me.txtEndDate.OutputFormat = TELLERAUser.FormatDateShort
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' Both the subreport and its label are hidden unless UDFs are requested and the course
            ' has at least one, so no empty heading prints.
            If blnShowUDFs Then

                ' Looks up this row's course-definition fields by the CourseID captured in
                ' FetchData.
                Dim dv As DataView = UserDefinedFields(ParentType.CourseDefinition, intCourseID, False)
                If dv.Count > 0 Then
                    ' A new rptUDFs instance is bound for each row that has fields, so each row
                    ' gets its own subreport data.
                    Dim rptUDF As New rptUDFs
                    rptUDF.DataSource = dv
                    Me.subUDFs.Report = rptUDF
                    Me.subUDFs.Visible = True
                    Me.lblUDFs.Visible = True
                Else
                    Me.subUDFs.Visible = False
                    Me.lblUDFs.Visible = False

                End If
            Else
                Me.subUDFs.Visible = False
                Me.lblUDFs.Visible = False

            End If
            If ShowAll Then
                ' Both fonts take txtNotes' family and size and differ only in style, so bold and
                ' regular rows line up.
                If fntRegular Is Nothing Then fntRegular = New System.Drawing.Font(Me.txtNotes.Font, System.Drawing.FontStyle.Regular)
                If fntBold Is Nothing Then fntBold = New System.Drawing.Font(Me.txtNotes.Font, System.Drawing.FontStyle.Bold)

                ' The same Violation value goes to every detail text box, so a row with Violation
                ' true is bold across all columns and any other row is regular.
                Call SetFont(CBool(Me.Fields("Violation").Value), Me.txtCourse, fntRegular, fntBold)
                Call SetFont(CBool(Me.Fields("Violation").Value), Me.txtCRN, fntRegular, fntBold)
                Call SetFont(CBool(Me.Fields("Violation").Value), Me.txtCourseTitle, fntRegular, fntBold)
                Call SetFont(CBool(Me.Fields("Violation").Value), Me.txtInstructor, fntRegular, fntBold)
                Call SetFont(CBool(Me.Fields("Violation").Value), Me.txtCourseType, fntRegular, fntBold)
                Call SetFont(CBool(Me.Fields("Violation").Value), Me.txtStartDate, fntRegular, fntBold)
                Call SetFont(CBool(Me.Fields("Violation").Value), Me.txtEndDate, fntRegular, fntBold)
                Call SetFont(CBool(Me.Fields("Violation").Value), Me.txtDays, fntRegular, fntBold)
                Call SetFont(CBool(Me.Fields("Violation").Value), Me.txtStartTime, fntRegular, fntBold)
                Call SetFont(CBool(Me.Fields("Violation").Value), Me.txtEndTime, fntRegular, fntBold)
                Call SetFont(CBool(Me.Fields("Violation").Value), Me.txtEstimatedEnrollment, fntRegular, fntBold)
                Call SetFont(CBool(Me.Fields("Violation").Value), Me.txtActualEnrollment, fntRegular, fntBold)
                Call SetFont(CBool(Me.Fields("Violation").Value), Me.txtLocation, fntRegular, fntBold)
                Call SetFont(CBool(Me.Fields("Violation").Value), Me.txtCreditHours, fntRegular, fntBold)
                Call SetFont(CBool(Me.Fields("Violation").Value), Me.txtCrossList, fntRegular, fntBold)
                Call SetFont(CBool(Me.Fields("Violation").Value), Me.txtState, fntRegular, fntBold)

            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Assigns a shared font instead of building a new one, so formatting a row allocates no fonts.
    ''' </summary>
    Private Sub SetFont(ByVal blnViolation As Boolean, ByVal ctl As DataDynamics.ActiveReports.TextBox, ByVal fntRegular As System.Drawing.Font, ByVal fntBold As System.Drawing.Font)
        If blnViolation Then
            ctl.Font = fntBold
        Else
            ctl.Font = fntRegular
        End If
    End Sub

#End Region

End Class
