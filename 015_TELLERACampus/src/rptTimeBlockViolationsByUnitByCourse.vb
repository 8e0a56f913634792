''' <summary>
''' Lays out a time block violations report with one detail row per course record, plus a header
''' filled from global settings and a footer showing the date and the page count. For each record,
''' FetchData stores that record's CourseID in a field, and the Detail_Format that follows uses it
''' to look up the course's user-defined fields and show them in a subreport when ShowUDFs is on.
''' When ShowAll is set, a row's text boxes turn bold if its Violation field is true and stay
''' regular otherwise. Every event handler passes any exception to the shared error handler rather
''' than letting it escape.
''' </summary>
Public Class rptTimeBlockViolationsByUnitByCourse
    ''' <summary>
    ''' ReportName returns this value, and there is no setter for it.
    ''' </summary>
    Private strReportName As String = "Time Block Violations"
    ''' <summary>
    ''' FetchData overwrites this for each record, and Detail_Format reads it for the UDF lookup on
    ''' that same row.
    ''' </summary>
    Private intCourseID As Integer
    ''' <summary>
    ''' This defaults to False, so the UDF subreport stays hidden unless the caller sets ShowUDFs
    ''' before the report runs.
    ''' </summary>
    Private blnShowUDFs As Boolean
    ''' <summary>
    ''' Both fonts start as Nothing and are built from txtNotes' font on the first ShowAll row, then
    ''' reused for every later row.
    ''' </summary>
    Private fntRegular As Drawing.Font
    Private fntBold As Drawing.Font
#Region " Properties "
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            ' The value goes straight into the text box and is not stored anywhere else, so it
            ' must be set before rendering.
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
    ''' <summary>
    ''' When this is False, Detail_Format never calls SetFont, and the row boxes keep their designed
    ''' fonts.
    ''' </summary>
    Public Property ShowAll() As Boolean

#End Region

#Region " Report Events "
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            Me.lblReportFooterDate.Text = TELLERA.Common.Globals.Functions.GetReportFooterDate
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' This joins the two counter boxes into one label, so values 2 and 5 give "Page 2 of
            ' 5".
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptTimeBlockViolationsByUnitByCourse_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Try
            ' If the conversion fails, the handler receives the error and intCourseID keeps the
            ' previous record's value.
            Me.intCourseID = CType(Me.Fields("CourseID").Value, Integer)
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptTimeBlockViolationsByUnitByCourse_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            Me.lblCompanyName.Text = TELLERA.Common.Globals.Variables.TELLERASettings.CompanyName
            Me.lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct
            ' The user's time and date formats are applied once at the start, so every row shares
            ' them.
            Me.txtStartTime.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            Me.txtEndTime.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            Me.txtStartDate.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort
            Me.txtEndDate.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try


            If blnShowUDFs = True Then
                Dim dv As DataView = TELLERA.Common.LocalList.UserDefinedFields(TELLERA.Common.Constants.ParentType.ACCourses, Me.intCourseID, False)
                If dv.Count > 0 Then
                    ' Each row gets a new subreport instance, so every row binds its own DataView.
                    Dim rpt As New rptUDFs
                    rpt.DataSource = dv
                    Me.subUDFs.Report = rpt
                    Me.subUDFs.Visible = True
                    Me.lblUDFs.Visible = True
                Else
                    ' Hiding the label along with an empty subreport avoids a heading with nothing
                    ' under it.
                    Me.subUDFs.Visible = False
                    Me.lblUDFs.Visible = False
                End If
            Else
                Me.subUDFs.Visible = False
                Me.lblUDFs.Visible = False
            End If
            If Me.ShowAll Then
                ' The fonts are created once rather than for every row, and later rows reuse the
                ' cached objects.
                If fntRegular Is Nothing Then fntRegular = New Drawing.Font(txtNotes.Font, FontStyle.Regular)
                If fntBold Is Nothing Then fntBold = New Drawing.Font(txtNotes.Font, FontStyle.Bold)
                Dim Regular As Drawing.Font = fntRegular
                Dim Bold As Drawing.Font = fntBold
                ' The same Violation value drives all sixteen boxes, so each row is either all
                ' bold or all regular.
                SetFont(Me.Fields("Violation").Value, Me.txtCourse, Regular, Bold)
                SetFont(Me.Fields("Violation").Value, Me.txtCRN, Regular, Bold)
                SetFont(Me.Fields("Violation").Value, Me.txtCourseTitle, Regular, Bold)
                SetFont(Me.Fields("Violation").Value, Me.txtInstructor, Regular, Bold)
                SetFont(Me.Fields("Violation").Value, Me.txtCourseType, Regular, Bold)
                SetFont(Me.Fields("Violation").Value, Me.txtStartDate, Regular, Bold)
                SetFont(Me.Fields("Violation").Value, Me.txtEndDate, Regular, Bold)
                SetFont(Me.Fields("Violation").Value, Me.txtDays, Regular, Bold)
                SetFont(Me.Fields("Violation").Value, Me.txtStartTime, Regular, Bold)
                SetFont(Me.Fields("Violation").Value, Me.txtEndTime, Regular, Bold)
                SetFont(Me.Fields("Violation").Value, Me.txtEstimatedEnrollment, Regular, Bold)
                SetFont(Me.Fields("Violation").Value, Me.txtActualEnrollment, Regular, Bold)
                SetFont(Me.Fields("Violation").Value, Me.txtLocation, Regular, Bold)
                SetFont(Me.Fields("Violation").Value, Me.txtCreditHours, Regular, Bold)
                SetFont(Me.Fields("Violation").Value, Me.txtCrossList, Regular, Bold)
                SetFont(Me.Fields("Violation").Value, Me.txtState, Regular, Bold)
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub SetFont(ByVal blnViolation As Boolean, ByVal ctl As DataDynamics.ActiveReports.TextBox, ByVal fntRegular As Drawing.Font, ByVal fntBold As Drawing.Font)
        ' The field value is converted to Boolean on the way in, so a Violation of True gives the
        ' bold font and False gives the regular one.
        If blnViolation = True Then ctl.Font = fntBold Else ctl.Font = fntRegular
    End Sub

#End Region

End Class
