''' <summary>
''' Prints the course conflict report, showing each course's schedule fields, with conflicting
''' fields in red italics and repeated course details hidden. Before running it, the caller supplies
''' the Events view, and the Dates view when ShowAllDateConflicts is on, plus the term and comment
''' text. ReportStart builds the two fonts that every detail row uses, and ReportEnd disposes them.
''' Each detail row and each gfConflict2 footer narrows the RowFilter of the shared Dates or Events
''' view, then hands that view to a fresh subreport. Because the filter is changed on the caller's
''' own DataView objects, the last filter applied stays in place after the report finishes.
''' </summary>
Public Class rptCourseConflicts
    Private strReportName As String = "Course Conflict Report"
    Private fntNormal As Font
    Private fntConflict As Font

    ''' <summary>
    ''' Write-only, so the comment text lives only in txtReportComment.
    ''' </summary>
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

    Private _ShowAllDateConflicts As Boolean
    Public Property ShowAllDateConflicts() As Boolean
        Get
            Return _ShowAllDateConflicts
        End Get
        Set(ByVal Value As Boolean)
            _ShowAllDateConflicts = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds every conflict event row, which gfConflict2_Format narrows by ConflictID for each
    ''' group.
    ''' </summary>
    Private _Events As DataView
    Public Property Events() As DataView
        Get
            Return _Events
        End Get
        Set(ByVal Value As DataView)
            _Events = Value
        End Set
    End Property

    ''' <summary>
    ''' Read only when ShowAllDateConflicts is True, and narrowed by CourseDatesID for each detail
    ''' row.
    ''' </summary>
    Private _Dates As DataView
    Public Property Dates() As DataView
        Get
            Return _Dates
        End Get
        Set(ByVal Value As DataView)
            _Dates = Value
        End Set
    End Property

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Combines the page number and page total boxes into one label just before the footer
            ' prints.
            lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & txtNumberOfPages.Text

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub

    Private Sub rptCourseConflicts_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        ' sets the font used for 'flagging' conflicting events

        Try
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct

            txtStartTime.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtEndTime.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatTime
            txtStartDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShort
            txtEndDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShort

            ' Both fonts copy the family and size of txtCourse so flagged fields match the others
            ' in size and change only in style; setForeColor applies them to every row.
            fntNormal = New Font(txtCourse.Font.FontFamily, txtCourse.Font.Size, FontStyle.Regular)
            fntConflict = New Font(txtCourse.Font.FontFamily, txtCourse.Font.Size, FontStyle.Italic)

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub

    Private Sub rptCourseConflicts_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportEnd
        ' releases the fonts created in ReportStart
        Try
            ' Each font is checked for Nothing because ReportStart may have failed before creating
            ' it.
            If fntNormal IsNot Nothing Then
                fntNormal.Dispose()
                fntNormal = Nothing
            End If
            If fntConflict IsNot Nothing Then
                fntConflict.Dispose()
                fntConflict = Nothing
            End If

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)

        End Try
    End Sub

    Private Sub gfConflict2_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles gfConflict2.Format
        ' plunks the footer report on the report

        Try
            Dim rptEvents As New rptCourseConflictEvents
            ' The filter compares ConflictID as quoted text, so a footer whose txtConflictID reads
            ' 12 keeps only rows whose ConflictID is '12'.
            Events.RowFilter = "ConflictID = '" & txtConflictID.Text & "'"
            If Events.Count > 0 Then
                rptEvents.DataSource = Events
                subEvents.Report = rptEvents
                subEvents.Visible = True

            Else
                ' Clearing the report as well as hiding the control stops an earlier group's
                ' events showing under a group with none.
                subEvents.Report = Nothing
                subEvents.Visible = False

            End If

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Starts at 0 and keeps the course ID of the last row whose labels were shown, carrying it
    ''' from one detail row to the next.
    ''' </summary>
    Dim intLastReservationID As Integer
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' attempting to prevent labels from printing on each conflict for subsequent records
        Dim PrintLabels As Boolean

        Try
            ' The text box value is converted to Integer for the comparison; for course IDs 5, 5,
            ' 7 the labels show, hide, then show again.
            If intLastReservationID <> txtCourseID.Text Then
                intLastReservationID = txtCourseID.Text
                PrintLabels = True
            End If

            txtCourse.Visible = PrintLabels
            txtCRN.Visible = PrintLabels
            txtCourseTitle.Visible = PrintLabels
            txtInstructor.Visible = PrintLabels
            txtCrossList.Visible = PrintLabels
            txtReservationID.Visible = PrintLabels

            ' txtConflict.Text is converted to Boolean, so only the text True turns a field red
            ' and italic.
            setForeColor(txtCourseType, txtConflict.Text)
            setForeColor(txtStartDate, txtConflict.Text)
            setForeColor(txtEndDate, txtConflict.Text)
            setForeColor(txtDays, txtConflict.Text)
            setForeColor(txtStartTime, txtConflict.Text)
            setForeColor(txtEndTime, txtConflict.Text)
            setForeColor(txtEstimatedEnrollment, txtConflict.Text)
            setForeColor(txtActualEnrollment, txtConflict.Text)
            setForeColor(txtLocation, txtConflict.Text)

            ' Both branches that show no dates hide the label, the two lines and the subreport
            ' together, so the dates section never appears half drawn.
            If ShowAllDateConflicts Then
                Dim rptConflictDates As New rptCourseConflictDates
                Dates.RowFilter = "CourseDatesID = '" & txtCourseDatesID.Text & "'"
                If Dates.Count > 0 Then
                    lblDates.Visible = True
                    linDates.Visible = True
                    linDatesBottom.Visible = True

                    rptConflictDates.DataSource = Dates
                    subDates.Report = rptConflictDates
                    subDates.Visible = True

                Else
                    lblDates.Visible = False
                    linDates.Visible = False
                    linDatesBottom.Visible = False

                    subDates.Report = Nothing
                    subDates.Visible = False

                End If
            Else
                lblDates.Visible = False
                linDates.Visible = False
                linDatesBottom.Visible = False

                subDates.Report = Nothing
                subDates.Visible = False

            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Sets both colour and font each time, because the same controls are reused for every detail
    ''' row and would otherwise keep the previous row's style.
    ''' </summary>
    Private Sub setForeColor(ByVal ctl As DataDynamics.ActiveReports.TextBox, ByVal conflict As Boolean)
        If conflict Then
            ctl.ForeColor = Color.Red
            ctl.Font = fntConflict
        Else
            ctl.ForeColor = Color.Black
            ctl.Font = fntNormal
        End If
    End Sub
End Class
