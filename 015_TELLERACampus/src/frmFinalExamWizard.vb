' Runs a two-step wizard that assigns final exam dates and times to a session's meeting patterns
' and then publishes the schedule. On load, the session, the list of day/time patterns, the
' special exams and the chosen template are read, and the template fills in each matching
' pattern's exam date. The first step checks that at least one pattern is fully dated before
' moving to the second. Finish sends every pattern row to the database as XML and opens the
' resulting bookings in a separate window. The special-exams grid reloads when the form is next
' activated after a course is opened from it.
Imports System.ComponentModel
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Public Class frmFinalExamWizard
    Inherits Common.BaseObjects.GenericForm
    Private intSessionID As Integer
    ''' <summary>
    ''' Session description, appended to the window caption in FillForm.
    ''' </summary>
    Private strSession As String
    ''' <summary>
    ''' Loaded in FillForm and used for its StartDate; SetDaysFromTemplate and SetFinalExamDate
    ''' depend on it, so they must not run before FillForm loads it.
    ''' </summary>
    Private objFinalExamSession As FinalExamSession

    ''' <summary>
    ''' Set by OpenCourseDates and consumed by the Activated handler, so the special-exams list
    ''' reloads once when the user returns to this form.
    ''' </summary>
    Private blnRefreshSpecialExams As Boolean

    Public Sub New(ByVal intSession As Integer, _
                   ByVal strSessionDescription As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Only stored here; nothing is loaded until the Load event runs FillForm.
        intSessionID = intSession
        strSession = strSessionDescription


    End Sub

    Private Sub frmFinalExamWizard_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            ' The flag is reset before reloading, so later activations do not query again until
            ' another course is opened.
            If blnRefreshSpecialExams Then
                blnRefreshSpecialExams = False
                SetSpecialExams()
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub frmFinalExamWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, _
                                ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' The button and a double-click on the patterns grid both open the date dialog for the
    ''' selected pattern.
    ''' </summary>
    Private Sub btnSetDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetDate.Click, dgvPatterns.DoubleClick
        SetFinalExamDate()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        MoveNext()
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        MovePrevious()
    End Sub

    ''' <summary>
    ''' A committed selection and a validated value both re-apply the chosen template, replacing all
    ''' dates currently in the grid.
    ''' </summary>
    Private Sub cboTemplate_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTemplate.SelectionChangeCommitted, cboTemplate.SelectedValueValidated
        SetDaysFromTemplate()
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearDays(True)
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click, dgvSpecialExams.DoubleClick
        OpenCourseDates()
    End Sub

    Private Sub btnViewCourses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewCourses.Click
        ViewCourses()
    End Sub

#Region "Function"

    Private Sub FillForm()
        Try
            ' The caption is appended to, so the session description follows whatever title the
            ' designer set.
            Me.Text += " - " + strSession
            chkIgnoreRoomCapacity.Text = "Ignore " & Variables.TELLERASettings.RoomTitleSingular & " Capacity:"

            dgvPatterns.TimeFormat = Variables.TELLERAUser.FormatTime
            dgvPatterns.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay

            ' The template list is bound before SetDaysFromTemplate runs at the end of this
            ' method, which reads its selected value.
            cboTemplate.DataSource = List.CampusFinalExamScheduleTemplates(True)

            ' The session must be loaded before SetDaysFromTemplate, which walks forward from its
            ' StartDate.
            objFinalExamSession = New FinalExamSession
            objFinalExamSession.Load(intSessionID)

            Dim Data As New DataAccessComponent
            Dim Params As SqlClient.SqlParameterCollection
            Dim vue As DataView

            Params = Data.ParameterCollection
            Params.Add("@SessionID", SqlDbType.Int).Value = intSessionID
            ' Patterns are returned sorted by Days and then Start Time; the grid columns named
            ' elsewhere in this class come from this result.
            vue = Data.Retrieve("tellera_CAM_List_FinalExamPatterns", "Days, [Start Time]", Params)

            dgvPatterns.DataSource = vue

            SetSpecialExams()

            ' Only the first panel is shown, so the wizard always opens on the date-setting step.
            pnlWizard2.Visible = False

            ' Runs after the grid is bound because it fills dates row by row in dgvPatterns.
            SetDaysFromTemplate()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the special-exams grid to a fresh query, sorted by Course, Days and Start Time;
    ''' called at load and again on activation after a course was opened.
    ''' </summary>
    Private Sub SetSpecialExams()
        Try
            Dim Data As New DataAccessComponent
            Dim Params As SqlClient.SqlParameterCollection
            Dim vue As DataView

            Params = Data.ParameterCollection
            Params.Add("@SessionID", SqlDbType.Int).Value = intSessionID
            vue = Data.Retrieve("tellera_CAM_List_FinalExamSpecialExams", "Course, Days, [Start Time]", Params)

            dgvSpecialExams.DataSource = vue
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Next on step one validates and advances; on step two the same button reads Finish and
    ''' publishes.
    ''' </summary>
    Private Sub MoveNext()
        Try
            If pnlWizard2.Visible Then
                PublishFinalExamSchedule()
            ElseIf pnlWizard1.Visible Then
                Dim blnReviewChecked As Boolean

                ' Stays True only when no row has a date, a start and an end all set; one fully
                ' dated row is enough to pass.
                blnReviewChecked = True

                For Each oRow As DataGridViewRow In dgvPatterns.Rows
                    If Not Functions.IsNull(oRow.Cells("Final Exam Date").Value) AndAlso Not Functions.IsNull(oRow.Cells("Final Exam Start").Value) AndAlso Not Functions.IsNull(oRow.Cells("Final Exam End").Value) Then
                        blnReviewChecked = False
                    End If
                Next oRow

                If blnReviewChecked Then
                    ' The exception is caught by the surrounding Try, so ErrorHandler reports it
                    ' and the panels stay on step one.
                    Throw New Exception("At least one Days pattern listed must have a Final Exam Date.", Variables.TELLERAException)
                End If

                pnlWizard2.Visible = True
                pnlWizard1.Visible = False
                btnPrevious.Visible = True
                ' The ampersand gives the button an Alt+F access key; MovePrevious restores the
                ' Next caption.
                btnNext.Text = "&Finish"
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns to step one without touching any dates, so edits made there are kept.
    ''' </summary>
    Private Sub MovePrevious()
        Try
            pnlWizard1.Visible = True
            pnlWizard2.Visible = False
            btnPrevious.Visible = False
            btnNext.Text = "&Next >"
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a modal dialog seeded with the selected row's values and writes the results back only
    ''' when the user confirms with OK.
    ''' </summary>
    Private Sub SetFinalExamDate()
        Try
            Dim row As DataGridViewRow
            Dim frmFinalExamSetDate As frmFinalExamSetDate

            If dgvPatterns.RowSelected Is Nothing Then
                ' Caught below and reported by ErrorHandler, so no dialog opens without a selected
                ' row.
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If
            frmFinalExamSetDate = New frmFinalExamSetDate
            row = dgvPatterns.RowSelected
            ' The session start date is passed to the dialog together with the row's current
            ' values.
            frmFinalExamSetDate.StartDate = objFinalExamSession.StartDate
            ' An empty cell becomes Nothing, and CDate(Nothing) gives the default Date, so undated
            ' rows reach the dialog as that default value.
            frmFinalExamSetDate.FinalExamDate = CDate(Functions.Nz(row.Cells("Final Exam Date").Value, Nothing))
            frmFinalExamSetDate.StartTime = CDate(Functions.Nz(row.Cells("Final Exam Start").Value, Nothing))
            frmFinalExamSetDate.EndTime = CDate(Functions.Nz(row.Cells("Final Exam End").Value, Nothing))

            If frmFinalExamSetDate.ShowDialog(MdiParent) = DialogResult.OK Then
                row.Cells("Final Exam Date").Value = frmFinalExamSetDate.FinalExamDate
                row.Cells("Final Exam Start").Value = frmFinalExamSetDate.StartTime
                row.Cells("Final Exam End").Value = frmFinalExamSetDate.EndTime
            End If
            ' The dialog is disposed after the modal call, whichever button closed it.
            frmFinalExamSetDate.Dispose()
            frmFinalExamSetDate = Nothing
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#Region "Template"

    ''' <summary>
    ''' The overload without a prompt is used by SetDaysFromTemplate, so applying a template clears
    ''' silently.
    ''' </summary>
    Private Sub ClearDays()
        ClearDays(False)
    End Sub

    Private Sub ClearDays(ByVal blnPrompt As Boolean)
        Try
            If blnPrompt Then
                ' The default button is No, so pressing Enter leaves the dates unchanged.
                If MessageBox.Show("You are about to clear ALL Final Exam Date settings for this Session. Is it OK to continue?", "Clear Dates", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    Exit Sub
                End If
            End If

            For Each oRow As DataGridViewRow In dgvPatterns.Rows
                ' DBNull is written so the rows count as undated in MoveNext and when building the
                ' publish XML.
                oRow.Cells("Final Exam Date").Value = DBNull.Value
                oRow.Cells("Final Exam Start").Value = DBNull.Value
                oRow.Cells("Final Exam End").Value = DBNull.Value
            Next oRow

            If blnPrompt Then
                ' Only the user-triggered clear resets the template selection; the clear done
                ' inside SetDaysFromTemplate keeps the chosen template.
                cboTemplate.SelectedValue = 0
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears all dates, then loads the selected template and gives each grid row the date of the
    ''' template entry that matches its days and times, if exactly one matches.
    ''' </summary>
    Private Sub SetDaysFromTemplate()
        Try
            If cboTemplate.CheckValueSelected = Constants.EMSIDNothing Then
                ' When CheckValueSelected reports EMSIDNothing, the selection is forced to 0
                ' before it is converted to an Integer below.
                cboTemplate.SelectedValue = 0
            End If

            ' Every row is cleared first, so a row the template does not match ends up with no
            ' date at all.
            ClearDays()

            Dim objFinalExamScheduleTemplate As New FinalExamScheduleTemplate
            Dim oRowView As DataRowView
            Dim dtmDate As DateTime
            Dim enuDayOfWeek As DayOfWeek

            objFinalExamScheduleTemplate.Load(CInt(cboTemplate.SelectedValue))

            For Each oRow As DataGridViewRow In dgvPatterns.Rows
                With objFinalExamScheduleTemplate
                    ' The filter matches the row's seven day flags and exact start and end times,
                    ' formatted with the same pattern used when publishing, and ignores template
                    ' entries that have no FinalExamDayOfWeek.
                    .Days.RowFilter = "FinalExamDayOfWeek Is Not Null " & _
                                      "AND Sunday = " & oRow.Cells("Sunday").Value & _
                                      " AND Monday = " & oRow.Cells("Monday").Value & _
                                      " AND Tuesday = " & oRow.Cells("Tuesday").Value & _
                                      " AND Wednesday = " & oRow.Cells("Wednesday").Value & _
                                      " AND Thursday = " & oRow.Cells("Thursday").Value & _
                                      " AND Friday = " & oRow.Cells("Friday").Value & _
                                      " AND Saturday = " & oRow.Cells("Saturday").Value & _
                                      " AND [Start Time] = '" & Format(oRow.Cells("Start Time").Value, "M/d/yyyy hh:mm tt") & "'" & _
                                      " AND [End Time] = '" & Format(oRow.Cells("End Time").Value, "M/d/yyyy hh:mm tt") & "'"

                    ' No match, or more than one, leaves the row undated.
                    If .Days.Count = 1 Then
                        oRowView = .Days.Item(0)

                        dtmDate = objFinalExamSession.StartDate

                        ' Maps the template's CampusDayOfWeek to the framework DayOfWeek for
                        ' comparison with dates.
                        Select Case CType(oRowView("FinalExamDayOfWeek"), CampusDayOfWeek)
                            Case CampusDayOfWeek.Sunday
                                enuDayOfWeek = DayOfWeek.Sunday
                            Case CampusDayOfWeek.Monday
                                enuDayOfWeek = DayOfWeek.Monday
                            Case CampusDayOfWeek.Tuesday
                                enuDayOfWeek = DayOfWeek.Tuesday
                            Case CampusDayOfWeek.Wednesday
                                enuDayOfWeek = DayOfWeek.Wednesday
                            Case CampusDayOfWeek.Thursday
                                enuDayOfWeek = DayOfWeek.Thursday
                            Case CampusDayOfWeek.Friday
                                enuDayOfWeek = DayOfWeek.Friday
                            Case CampusDayOfWeek.Saturday
                                enuDayOfWeek = DayOfWeek.Saturday
                        End Select

                        ' Finds the first matching weekday on or after the session start. For
                        ' example, a start on a Wednesday with a Friday target moves two days, to
                        ' Friday; a Wednesday target stays on the start date.
                        Do While dtmDate.DayOfWeek <> enuDayOfWeek
                            dtmDate = dtmDate.AddDays(1)
                        Loop

                        If CBool(oRowView("SecondWeek")) Then
                            ' SecondWeek moves the date a week later, so in the example above
                            ' Friday becomes nine days after the start.
                            dtmDate = dtmDate.AddDays(7)
                        End If

                        oRow.Cells("Final Exam Date").Value = dtmDate
                        oRow.Cells("Final Exam Start").Value = oRowView("Final Exam Start")
                        oRow.Cells("Final Exam End").Value = oRowView("Final Exam End")
                    End If
                End With
            Next oRow
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Publish"

    ''' <summary>
    ''' Builds an XML list of every pattern row, runs the publish procedure, then opens the bookings
    ''' it created and closes the wizard with OK.
    ''' </summary>
    Private Sub PublishFinalExamSchedule()
        Try
            ' Declining returns before the wait cursor is set, so nothing is sent.
            If MessageBox.Show("You are about to Publish this Final Exam Schedule. Is it OK to continue?", "Publish", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            Cursor.Current = Cursors.WaitCursor

            Dim Data As New DataAccessComponent
            Dim Params As SqlClient.SqlParameterCollection
            Dim Patterns As Data.DataView
            Dim objDataSet As DataSet
            Dim objDataTable As DataTable
            Dim objDataRow As DataRow

            Params = Data.ParameterCollection
            Patterns = CType(dgvPatterns.DataSource, DataView)

            ' The DataSet and table names become the root and row element names in the XML from
            ' GetXml.
            objDataSet = New DataSet("Patterns")
            objDataTable = objDataSet.Tables.Add("Data")

            ' Every column is mapped as an attribute, so each pattern becomes one element whose
            ' values are attributes.
            objDataTable.Columns.Add("Sunday", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            objDataTable.Columns.Add("Monday", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            objDataTable.Columns.Add("Tuesday", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            objDataTable.Columns.Add("Wednesday", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            objDataTable.Columns.Add("Thursday", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            objDataTable.Columns.Add("Friday", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            objDataTable.Columns.Add("Saturday", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            objDataTable.Columns.Add("StartTime", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            objDataTable.Columns.Add("EndTime", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            objDataTable.Columns.Add("FinalExamDate", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            objDataTable.Columns.Add("FinalExamStart", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            objDataTable.Columns.Add("FinalExamEnd", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

            ' Every row is sent, including those with no exam date.
            For Each oRow As DataGridViewRow In dgvPatterns.Rows
                objDataRow = objDataTable.NewRow
                objDataRow("Sunday") = oRow.Cells("Sunday").Value
                objDataRow("Monday") = oRow.Cells("Monday").Value
                objDataRow("Tuesday") = oRow.Cells("Tuesday").Value
                objDataRow("Wednesday") = oRow.Cells("Wednesday").Value
                objDataRow("Thursday") = oRow.Cells("Thursday").Value
                objDataRow("Friday") = oRow.Cells("Friday").Value
                objDataRow("Saturday") = oRow.Cells("Saturday").Value
                objDataRow("StartTime") = oRow.Cells("Start Time").Value
                objDataRow("EndTime") = oRow.Cells("End Time").Value
                objDataRow("FinalExamDate") = oRow.Cells("Final Exam Date").Value
                ' Empty values are stored as they are rather than passed to Format; filled times
                ' use the same pattern as the template filter.
                If Functions.IsNull(oRow.Cells("Final Exam Start").Value) Then
                    objDataRow("FinalExamStart") = oRow.Cells("Final Exam Start").Value
                Else
                    objDataRow("FinalExamStart") = Format(oRow.Cells("Final Exam Start").Value, "M/d/yyyy hh:mm tt")
                End If
                If Functions.IsNull(oRow.Cells("Final Exam End").Value) Then
                    objDataRow("FinalExamEnd") = oRow.Cells("Final Exam End").Value
                Else
                    objDataRow("FinalExamEnd") = Format(oRow.Cells("Final Exam End").Value, "M/d/yyyy hh:mm tt")
                End If
                objDataTable.Rows.Add(objDataRow)
            Next oRow

            Params.Add("@SessionID", SqlDbType.Int).Value = intSessionID
            ' The whole pattern table goes to the procedure as a single XML parameter.
            Params.Add("@PatternList", SqlDbType.Xml).Value = objDataSet.GetXml
            Params.Add("@IgnoreRoomCapacity", SqlDbType.Bit).Value = chkIgnoreRoomCapacity.Checked
            Params.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            Data.Execute("tellera_CAM_PublishFinalExamSchedule", Params)

            ' The parameter collection is cleared and reused for the bookings query, so only
            ' @SessionID is sent to it.
            Params.Clear()
            Params.Add("@SessionID", SqlDbType.Int).Value = intSessionID
            ' The Patterns variable is reused to hold the bookings view sorted by Date,
            ' TimeBookingStart and Room.
            Patterns = Data.Retrieve("tellera_CAM_FinalExamScheduleBookings", "Date, TimeBookingStart, Room", Params)

            Dim frmViewBooking As New Reservations.frmViewBookings(Patterns)

            frmViewBooking.FinalExamBookings = True
            frmViewBooking.ShowOverrideDescriptionOnly = True
            ' The bookings window is parented to DataAccessComponent.BaseForm, not to this form,
            ' so it stays open after the wizard closes.
            frmViewBooking.MdiParent = DataAccessComponent.BaseForm

            frmViewBooking.Show()

            MessageBox.Show("Final Exam Schedule published successfully.", "Published", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' Setting OK tells a caller that shows the wizard modally that publishing succeeded;
            ' any exception earlier skips this and keeps the wizard open.
            Me.DialogResult = DialogResult.OK
            Close()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            ' The cursor is restored on success and on failure.
            Cursor.Current = Cursors.Default
        End Try
    End Sub
#End Region

#Region "Special Exams"

    ''' <summary>
    ''' Opens the selected special exam's course in the course navigator using its CourseID and ID
    ''' columns.
    ''' </summary>
    Private Sub OpenCourseDates()
        Try
            If dgvSpecialExams.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If
            Dim CourseFrm As New frmCourseNavigator(CType(dgvSpecialExams.RowSelected.Cells("CourseID").Value, Integer), CType(dgvSpecialExams.RowSelected.Cells("ID").Value, Integer), 0, String.Empty)

            CourseFrm.MdiParent = Me.MdiParent
            ' The flag is set before Show, so the next Activated event reloads the special-exams
            ' list.
            blnRefreshSpecialExams = True
            CourseFrm.Show()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a window listing the courses that meet on the selected pattern, passing its day flags
    ''' and start and end times.
    ''' </summary>
    Private Sub ViewCourses()
        Try
            If dgvPatterns.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            Dim frmFinalExamPatternCourses As New frmFinalExamPatternCourses
            With dgvPatterns.RowSelected
                frmFinalExamPatternCourses.MdiParent = MdiParent
                frmFinalExamPatternCourses.SessionID = intSessionID
                frmFinalExamPatternCourses.Pattern = CStr(.Cells("Days").Value)
                frmFinalExamPatternCourses.Sunday = CBool(.Cells("Sunday").Value)
                frmFinalExamPatternCourses.Monday = CBool(.Cells("Monday").Value)
                frmFinalExamPatternCourses.Tuesday = CBool(.Cells("Tuesday").Value)
                frmFinalExamPatternCourses.Wednesday = CBool(.Cells("Wednesday").Value)
                frmFinalExamPatternCourses.Thursday = CBool(.Cells("Thursday").Value)
                frmFinalExamPatternCourses.Friday = CBool(.Cells("Friday").Value)
                frmFinalExamPatternCourses.Saturday = CBool(.Cells("Saturday").Value)
                frmFinalExamPatternCourses.StartTime = CDate(.Cells("Start Time").Value)
                frmFinalExamPatternCourses.EndTime = CDate(.Cells("End Time").Value)
            End With
            frmFinalExamPatternCourses.Show()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#End Region

End Class
