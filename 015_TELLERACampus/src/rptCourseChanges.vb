' An ActiveReports report that lists campus courses, each detail row marked up with its change
' history. ReportStart applies the user's time and date formats and, when history details are
' hidden, hides the added/changed fields and shifts the layout up. FetchData copies each row's IDs
' and record states into class fields, and Detail_Format reads them for that same row.
' Detail_Format builds the UDF subreport, loads and filters the course history, highlights changed
' text boxes and picks the text of the changes label. The write-only options are read in
' ReportStart and Detail_Format, so callers must set them before the report runs.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports Microsoft.VisualBasic

Public Class rptCourseChanges

#Region " Report Variables "

    ''' <summary>
    ''' Exposed only through the read-only ReportName property.
    ''' </summary>
    Private strReportName As String = "Course Changes"

    ''' <summary>
    ''' Overwritten by FetchData for every record and read by Detail_Format for that record; intID
    ''' and intCourseID are the keys passed to CourseHistory, and intCourseID also selects the
    ''' course's UDFs.
    ''' </summary>
    Private intID As Integer
    Private intCourseID As Integer
    Private intRecordState As CampusRecordState
    Private intCourseRecordState As CampusRecordState
    ''' <summary>
    ''' Option flags set through the write-only properties; ReportStart reads blnHideHistoryDetails
    ''' and Detail_Format reads all four.
    ''' </summary>
    Private blnShowRoomChanges As Boolean
    Private blnShowUDFs As Boolean
    Private blnLatestChangesOnly As Boolean
    Private blnHideHistoryDetails As Boolean
    ''' <summary>
    ''' Left at the Date default (Nothing) it means no date cutoff; otherwise it trims the history
    ''' rows and is also handed to each UDF subreport.
    ''' </summary>
    Public Property HistoryDateSince() As Date

#End Region

#Region " Properties and Methods "

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            ' ReportComment and Term write straight into their controls instead of into fields.
            txtReportComment.Value = Value
        End Set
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

    Public WriteOnly Property ShowRoomChanges() As Boolean
        Set(ByVal Value As Boolean)
            blnShowRoomChanges = Value
        End Set
    End Property

    Public WriteOnly Property ShowLatestChangesOnly() As Boolean
        Set(ByVal Value As Boolean)
            blnLatestChangesOnly = Value
        End Set
    End Property

    Public WriteOnly Property HideHistoryDetails() As Boolean
        Set(ByVal Value As Boolean)
            blnHideHistoryDetails = Value
        End Set
    End Property

    Public WriteOnly Property ShowNotes() As Boolean
        Set(ByVal Value As Boolean)
            ' Toggles the three notes controls directly, so the setting applies to every detail
            ' row.
            lblCourseNotes.Visible = Value
            txtNotes.Visible = Value
            txtCourseDatesNotes.Visible = Value
        End Set
    End Property

#End Region

#Region " Report Events "

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            Me.lblReportFooterDate.Text = Functions.GetReportFooterDate
        Catch Excep As Exception
            Functions.ErrorHandler(Excep)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Builds the label from the page-number and page-count text boxes when the footer
            ' prints.
            Me.lblPages.Text = "Page " & Me.txtPageNumber.Text & " of " & Me.txtNumberOfPages.Text
        Catch Excep As Exception
            Functions.ErrorHandler(Excep)
        End Try
    End Sub

    Private Sub rptCourseChanges_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Try
            ' If a conversion fails, for example on a DBNull value, the error goes to ErrorHandler
            ' and the fields keep the previous row's values.
            intID = CType(Fields("ID").Value, Integer)
            intCourseID = CType(Fields("CourseID").Value, Integer)
            intRecordState = CType(Fields("RecordState").Value, CampusRecordState)
            intCourseRecordState = CType(Fields("CourseRecordState").Value, CampusRecordState)
        Catch excep As Exception
            Functions.ErrorHandler(excep)
        End Try
    End Sub

    Private Sub rptCourseChanges_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            'Set the company name and system name into the header and footer
            lblCompanyName.Text = Variables.TELLERASettings.CompanyName
            lblTELLERA.Text = TELLERA.Common.DataAccessComponent.TELLERAProduct

            ' Time formats are applied unconditionally, before the history-details check below.
            txtStartTime.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            txtEndTime.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime

            'Set before the decision to hide some fields as it errors out in these modes otherwise
            txtDateAdded.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateTimeShort
            txtDateChanged.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateTimeShort
            txtStartDate.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort
            txtEndDate.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShort

            'Hide certain user/date labels if they are hidden from history report
            If blnHideHistoryDetails = True Then
                lblAddedBy.Visible = False
                txtAddedBy.Visible = False

                lblDateAdded.Visible = False
                txtDateAdded.Visible = False

                lblChangedBy.Visible = False
                txtChangedBy.Visible = False

                lblDateChanged.Visible = False
                txtDateChanged.Visible = False

                ' Order matters: lblChanges and subHistory copy the UDF tops before those tops are
                ' overwritten on the following lines.
                lblChanges.Top = lblUDFs.Top
                subHistory.Top = subUDFs.Top

                lblUDFs.Top = lblAddedBy.Top
                subUDFs.Top = txtAddedBy.Top

            End If

        Catch excep As Exception
            Functions.ErrorHandler(excep)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            'Place the course dates notes below the course notes
            If txtNotes.Text = String.Empty Then
                txtCourseDatesNotes.Top = txtNotes.Top
            Else
                txtCourseDatesNotes.Top = txtNotes.Top + txtNotes.Height
            End If

            Dim edtCurrent As DataView
            Dim histData As DataView

            If blnShowUDFs = True Then
                'dynamically populate sub report with UDFs based on the user selected UDFs
                edtCurrent = TELLERA.Common.LocalList.UserDefinedFields(TELLERA.Common.Constants.ParentType.CampusCourse, intCourseID)

                ' A fresh subreport is created for each detail row so that each row gets its own
                ' UDF data source.
                Dim subUDFsReport As New rptUDFs With {
                    .HighlightUDFChanges = True,
                    .HistoryDateSince = HistoryDateSince
                    }
                subUDFsReport.DataSource = edtCurrent
                subUDFs.Report = subUDFsReport

                If edtCurrent.Count > 0 Then
                    'If changes exist then display them as long as there are any UDFs at all
                    subUDFs.Visible = True
                    lblUDFs.Visible = True

                    'Adjust position of changes label based on the number of UDFs
                    lblChanges.Top = lblUDFs.Top + subUDFs.Height
                    subHistory.Top = subUDFs.Top + subUDFs.Height

                Else
                    'If there are no UDFs then don't display the UDF subreport
                    subUDFs.Visible = False
                    lblUDFs.Visible = False

                    'And move the history changes up in place of the UDFs
                    lblChanges.Top = lblUDFs.Top
                    subHistory.Top = subUDFs.Top
                End If
            Else
                'Don't show the UDFs at all based on user selection
                subUDFs.Report = Nothing
                subUDFs.Visible = False
                lblUDFs.Visible = False

                'Adjust position of changes label based on the number of UDFs
                lblChanges.Top = lblUDFs.Top
                subHistory.Top = subUDFs.Top
            End If

            'Get changes for this course by user selection
            histData = TELLERA.Common.LocalList.CourseHistory(intCourseID, intID, blnShowRoomChanges)

            'If requested only show the changes since the given date
            If HistoryDateSince <> Nothing Then
                If histData.RowFilter = String.Empty Then
                    histData.RowFilter = "Date > #" & HistoryDateSince.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#"
                Else
                    histData.RowFilter &= " AND Date > #" & HistoryDateSince.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#"
                End If
            End If

            'If there are changes to report on
            If histData.Count <> 0 Then
                Select Case intRecordState
                    Case CampusRecordState.Added
                        If intCourseRecordState = CampusRecordState.Added Then
                            lblChanges.Text = "New Course Changes:"
                        Else
                            lblChanges.Text = "New Course Dates Changes:"
                        End If
                        lblChanges.Font = New Font(lblChanges.Font, FontStyle.Bold)
                    Case CampusRecordState.Cancelled
                        lblChanges.Text = "Cancelled Course Changes:"
                        lblChanges.Font = New Font(lblChanges.Font, FontStyle.Bold)
                    Case Else
                        If intCourseRecordState = CampusRecordState.Added Then
                            lblChanges.Text = "New Course Changes:"
                            lblChanges.Font = New Font(lblChanges.Font, FontStyle.Bold)
                        Else
                            lblChanges.Text = "Changes:"
                            lblChanges.Font = New Font(lblChanges.Font, FontStyle.Bold)
                        End If
                End Select

                ' For each run of rows with the same Type, keeps the first row seen for each Field
                ' and marks later ones with Display 0. For example, rows (Type 1, Start Time),
                ' (Type 1, Start Time), (Type 2, Start Time) hide only the second row. Because the
                ' list is cleared whenever Type changes, a Type that reappears later starts fresh.
                ' Which row is kept depends on the order CourseHistory returns.
                If blnLatestChangesOnly = True Then
                    Dim intType As Integer
                    Dim lstFields As New List(Of String)
                    For Each dr As DataRowView In histData
                        If intType <> dr("Type") Then
                            lstFields.Clear()
                            intType = CType(dr("Type"), Integer)
                        End If
                        If lstFields.Contains(CType(dr("Field"), String)) = True Then
                            ' Writes into the underlying row, so the Display filter below can drop
                            ' it.
                            dr("Display") = 0
                        Else
                            lstFields.Add(CType(dr("Field"), String))
                        End If
                    Next dr

                    'If the filter is empty then set it to Display <> 0. Otherwise append to existing filter.
                    If histData.RowFilter = String.Empty Then
                        histData.RowFilter = "Display <> 0"
                    Else
                        histData.RowFilter = "(" & histData.RowFilter & ") AND Display <> 0"
                    End If
                End If

                ' Every field is reset first because the controls keep their styling from the
                ' previous detail row; the loop then reapplies highlights only for fields that
                ' appear in this row's history.
                UnhighlightField(txtCourse)
                UnhighlightField(txtCourseType)
                UnhighlightField(txtCourseTitle)
                UnhighlightField(txtInstructor)
                UnhighlightField(txtEstimatedEnrollment)
                UnhighlightField(txtActualEnrollment)
                UnhighlightField(txtCreditHours)
                UnhighlightField(txtDays)
                UnhighlightField(txtStartTime)
                UnhighlightField(txtEndTime)
                UnhighlightField(txtStartDate)
                UnhighlightField(txtEndDate)
                UnhighlightField(txtLocation)
                UnhighlightField(txtNotes)
                UnhighlightField(txtCourseDatesNotes)
                ' Iterates only the rows that pass the date and Display filters, so hidden
                ' duplicates do not cause highlights.
                For Each dr As DataRowView In histData
                    Select Case dr("Field").ToString
                        ' Any of the three course-code parts highlights the single combined course
                        ' box.
                        Case "Subject", "Course Number", "Section"
                            HighlightField(txtCourse)
                        Case "Course Type"
                            HighlightField(txtCourseType)
                        Case "Course Title"
                            HighlightField(txtCourseTitle)
                        Case "Instructor"
                            HighlightField(txtInstructor)
                        Case "Estimated Enrollment"
                            HighlightField(txtEstimatedEnrollment)
                        Case "Actual Enrollment"
                            HighlightField(txtActualEnrollment)
                        Case "Credit Hours"
                            HighlightField(txtCreditHours)
                        Case "Days of Week"
                            HighlightField(txtDays)
                        Case "Start Time"
                            HighlightField(txtStartTime)
                        Case "End Time"
                            HighlightField(txtEndTime)
                        Case "Start Date"
                            HighlightField(txtStartDate)
                        Case "End Date"
                            HighlightField(txtEndDate)
                        ' The location field is matched by the configurable room title instead of
                        ' a fixed string.
                        Case TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular
                            HighlightField(txtLocation)
                        Case "Notes"
                            'Course notes and course dates notes are highlighted separately
                            If dr("Type") = TELLERA.Common.Constants.ParentType.CampusCourse Then
                                HighlightField(txtNotes)
                            ElseIf dr("Type") = TELLERA.Common.Constants.ParentType.CampusCourseDates Then
                                HighlightField(txtCourseDatesNotes)
                            End If
                    End Select
                Next dr
            Else
                ' With no history rows at all, every field simply returns to normal styling.
                UnhighlightField(txtCourse)
                UnhighlightField(txtCourseType)
                UnhighlightField(txtCourseTitle)
                UnhighlightField(txtInstructor)
                UnhighlightField(txtEstimatedEnrollment)
                UnhighlightField(txtActualEnrollment)
                UnhighlightField(txtCreditHours)
                UnhighlightField(txtDays)
                UnhighlightField(txtStartTime)
                UnhighlightField(txtEndTime)
                UnhighlightField(txtStartDate)
                UnhighlightField(txtEndDate)
                UnhighlightField(txtLocation)
                UnhighlightField(txtNotes)
                UnhighlightField(txtCourseDatesNotes)
            End If

            If blnHideHistoryDetails = False Then
                'Fill sub report with course changes
                Dim subHistoryReport As New rptCourseChanges_History
                subHistoryReport.DataSource = histData
                subHistory.Report = subHistoryReport
                subHistory.Visible = True
            Else
                subHistory.Report = Nothing
            End If

            'Set text of label and display for type of action performed during edit
            lblChanges.Visible = True
            ' Replaces the header text from above with a plain status whenever no changes survive
            ' the filters or details are hidden. In that hidden mode, cancelled and unchanged
            ' records get no label at all.
            If histData.Count = 0 OrElse blnHideHistoryDetails = True Then
                Select Case intRecordState
                    Case CampusRecordState.Added
                        If intCourseRecordState = CampusRecordState.Added Then
                            lblChanges.Text = "New Course"
                        Else
                            lblChanges.Text = "New Course Dates"
                        End If
                        lblChanges.Font = New Font(lblChanges.Font, FontStyle.Bold)
                    Case CampusRecordState.Cancelled
                        If blnHideHistoryDetails = True Then
                            lblChanges.Visible = False
                        Else
                            lblChanges.Text = "Cancelled"
                        End If
                        ' The bold font is set even when the label has just been hidden.
                        lblChanges.Font = New Font(lblChanges.Font, FontStyle.Bold)
                    Case Else
                        If intCourseRecordState = CampusRecordState.Added Then
                            lblChanges.Text = "New Course"
                            lblChanges.Font = New Font(lblChanges.Font, FontStyle.Bold)
                        Else
                            If blnHideHistoryDetails = True Then
                                lblChanges.Visible = False
                            Else
                                lblChanges.Text = "No Changes"
                            End If
                            ' "No Changes" is the only status left in regular weight, so it stands
                            ' apart from the bold states.
                            lblChanges.Font = New Font(lblChanges.Font, FontStyle.Regular)
                        End If
                End Select
                ' With no rows to list, or details hidden, the history subreport is hidden,
                ' whether or not one was attached above.
                subHistory.Visible = False
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub HighlightField(ByVal ctl As DataDynamics.ActiveReports.TextBox)
        ' Changed fields show as red italic 8-point Arial.
        ctl.Font = New Font("Arial", 8, FontStyle.Italic)
        ctl.ForeColor = Color.Red
    End Sub

    Private Sub UnhighlightField(ByVal ctl As DataDynamics.ActiveReports.TextBox)
        ' Restores the regular style and system text colour; the font must match HighlightField
        ' apart from style so that switching does not change the layout.
        ctl.Font = New Font("Arial", 8, FontStyle.Regular)
        ctl.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
    End Sub

#End Region

End Class
