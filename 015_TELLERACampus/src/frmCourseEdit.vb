' A Windows form for editing one Course record. FillForm loads the subject and instructor choice
' lists, copies the course's fields into the controls, and enables each editable control according
' to the user's security rights. GetFieldValues copies the edited values back onto the same course
' object and flags the record as updated. SetLabels renames the subject label from the settings.
' Each override calls its base version first.
Imports TELLERA.Common
Imports TELLERA.Common.List
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Constants

Public Class frmCourseEdit

    ''' <summary>
    ''' FillForm and GetFieldValues cast TELLERAObject to Course throughout, so this form must be
    ''' given a Course.
    ''' </summary>
    Public Sub New(ByVal objCourse As Course)
        MyBase.New(objCourse)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The wait cursor is reset in Finally, even on failure. Exceptions are passed to ErrorHandler
    ''' rather than rethrown, so the form can be left partly filled.
    ''' </summary>
    Protected Overrides Sub FillForm()
        Try
            Me.Cursor = Cursors.WaitCursor

            MyBase.FillForm()

            ' The subject list depends on the user. System users get district subjects for their
            ' default domain. Department-level users get the subjects of their own academic unit.
            ' Everyone else gets district subjects for their own domain.
            If TELLERAUser.Type = UserType.System Then
                cboSubject.DataSource = Subjects(CampusSubjectParentType.District, TELLERAUser.DefaultDomainID, CType(TELLERAObject, Course).SubjectID)
            Else
                If TELLERAUser.AcademicType = AcademicType.Department Then
                    cboSubject.DataSource = Subjects(CampusSubjectParentType.Department, TELLERAUser.DomainID, TELLERAUser.AcademicUnitID, CType(TELLERAObject, Course).SubjectID)
                Else
                    cboSubject.DataSource = Subjects(CampusSubjectParentType.District, TELLERAUser.DomainID, CType(TELLERAObject, Course).SubjectID)
                End If
            End If

            ' The instructor list is scoped to the course's term.
            cboInstructor.DataSource = CampusInstructors(CType(TELLERAObject, Course).DomainTermID, True, False, CType(TELLERAObject, Course).InstructorID)

            ' Selected values are set after both DataSource assignments, so the lists already hold
            ' the items being selected.
            cboSubject.SelectedValue = CType(TELLERAObject, Course).SubjectID
            txtCourse.Text = CType(TELLERAObject, Course).CourseNumber
            txtSection.Text = CType(TELLERAObject, Course).Section
            txtCourseTitle.Text = CType(TELLERAObject, Course).CourseTitle
            cboInstructor.SelectedValue = CType(TELLERAObject, Course).InstructorID
            numEstimatedEnrollment.Value = CType(TELLERAObject, Course).EstimatedEnrollment
            numCreditHours.Value = CType(TELLERAObject, Course).CreditHours
            ' ReservationID is shown but GetFieldValues does not copy it back, and no security
            ' check toggles it.
            txtReservationID.Text = CType(TELLERAObject, Course).ReservationID
            txtNotes.Text = CType(TELLERAObject, Course).Notes

            ' Each control is editable only when the user holds its matching CampusEditCourse
            ' right.
            txtCourseTitle.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCourseTitle])
            txtCourse.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCourseNumber])
            txtSection.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCourseSection])
            cboSubject.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCourseSubject])
            cboInstructor.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCourseInstructor])
            numEstimatedEnrollment.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCourseEnrollment])
            numCreditHours.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCourseCreditHours])
            txtNotes.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[CampusEditCourseNotes])

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Sub

    Protected Overrides Sub GetFieldValues()

        MyBase.GetFieldValues()

        CType(TELLERAObject, Course).SubjectID = cboSubject.CheckValueSelected
        ' The display text is stored alongside each ID.
        CType(TELLERAObject, Course).Subject = cboSubject.Text
        CType(TELLERAObject, Course).CourseNumber = txtCourse.Text
        CType(TELLERAObject, Course).Section = txtSection.Text
        CType(TELLERAObject, Course).CourseTitle = txtCourseTitle.Text
        CType(TELLERAObject, Course).InstructorID = cboInstructor.CheckValueSelected
        CType(TELLERAObject, Course).Instructor = cboInstructor.Text
        CType(TELLERAObject, Course).EstimatedEnrollment = numEstimatedEnrollment.Value
        CType(TELLERAObject, Course).CreditHours = numCreditHours.Value
        CType(TELLERAObject, Course).Notes = txtNotes.Text

        ' Unchanged and Inactive records become Updated whenever values are read back, even if
        ' nothing was edited. Any other state is left as it is.
        If CType(TELLERAObject, Course).RecordState = CampusRecordState.Unchanged OrElse CType(TELLERAObject, Course).RecordState = CampusRecordState.Inactive Then
            CType(TELLERAObject, Course).RecordState = CampusRecordState.Updated
        End If

    End Sub

    Protected Overrides Sub SetLabels()

        MyBase.SetLabels()
        ' The label shows the configured singular subject title followed by a colon.
        lblSubject.Text = Variables.TELLERASettings.SubjectTitleSingular & ":"

    End Sub

End Class
