' Shows a dialog where the user picks one or more courses from a grid for a term's domain. The
' constructor stores the domain-term, domain, term and an optional course to leave out, and the
' Load event calls FillForm to bind the domain, subject and instructor combos and the first course
' list. Each filter control rebuilds one RowFilter on the grid's DataView through FillCourses. OK
' or a double-click on the grid reads the selection into CourseID or Courses and closes with
' DialogResult OK. The caller reads those results after the dialog closes.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common

Public Class frmCourseSharesSpaceSelector
    Inherits GenericForm

    ''' <summary>
    ''' Holds one row picked in multi-select mode. Parent is True when that row's "Shares Space"
    ''' cell contains an asterisk.
    ''' </summary>
    Public Structure SharesSpaceCourse
        Public ID As Integer
        Public CrossListParentID As Integer
        Public Parent As Boolean
    End Structure

    ''' <summary>
    ''' Holds the current domain-term, which is used to load courses and to restore the combo when
    ''' the domain selection is invalid.
    ''' </summary>
    Private intDomainTermID As Integer
    Private intDomainID As Integer
    Private intTermID As Integer
    Private intCourseID As Integer
    ''' <summary>
    ''' A value of 0 means no course is filtered out.
    ''' </summary>
    Private intExcludedCourseID As Integer

    Private _AllowMultiSelect As Boolean
    Private _Courses As List(Of SharesSpaceCourse)

    ''' <summary>
    ''' Set only by a single-select OK. It stays 0 after Cancel or in multi-select mode.
    ''' </summary>
    Public ReadOnly Property CourseID() As Integer
        Get
            Return intCourseID
        End Get
    End Property

    ''' <summary>
    ''' Must be set before the form loads, because FillForm reads it then. FillForm only turns grid
    ''' multi-select on and never turns it off.
    ''' </summary>
    Public Property AllowMultiSelect() As Boolean
        Get
            Return _AllowMultiSelect
        End Get
        Set(ByVal value As Boolean)
            _AllowMultiSelect = value
        End Set
    End Property

    ''' <summary>
    ''' FillForm replaces this with a new empty list, so a list assigned before load is discarded.
    ''' It is filled only in multi-select mode.
    ''' </summary>
    Public Property Courses() As List(Of SharesSpaceCourse)
        Get
            Return _Courses
        End Get
        Set(ByVal value As List(Of SharesSpaceCourse))
            _Courses = value
        End Set
    End Property

    Private Sub frmCourseSharesSpaceSelector_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click, dgvCourses.DoubleClick
        SelectCourse()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' If no valid domain is selected, the combo reverts to the previous domain-term. Otherwise the
    ''' new IDs are stored and the subject and instructor lists are rebound. Either way the grid
    ''' gets a fresh DataView from List.Courses instead of refiltering the current one.
    ''' </summary>
    Private Sub cboDomain_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDomain.SelectionChangeCommitted, cboDomain.SelectedValueValidated
        Try
            If cboDomain.CheckValueSelected = Constants.EMSIDNothing Then
                cboDomain.SelectedValue = intDomainTermID
            Else
                intDomainTermID = cboDomain.SelectedValue
                Dim drv As DataRowView = CType(cboDomain.SelectedItem, DataRowView)
                intDomainID = drv("DomainID")
                SetSubjectsInstructors()
            End If

            FillCourses(List.Courses(intDomainTermID))
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Subject, instructor and text filters reuse the grid's bound DataView and only rewrite its
    ''' RowFilter.
    ''' </summary>
    Private Sub cboSubject_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSubject.SelectionChangeCommitted, cboSubject.SelectedValueValidated
        FillCourses(CType(dgvCourses.DataSource, DataView))
    End Sub

    Private Sub cboInstructor_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboInstructor.SelectionChangeCommitted, cboInstructor.SelectedValueValidated
        FillCourses(CType(dgvCourses.DataSource, DataView))
    End Sub

    Private Sub txtCRN_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCRN.TextChanged, txtCourseTitle.TextChanged
        FillCourses(CType(dgvCourses.DataSource, DataView))
    End Sub

    ''' <summary>
    ''' Passes 0 as the excluded course, so every course can appear.
    ''' </summary>
    Public Sub New(ByVal intDomainTerm As Integer, ByVal intDomain As Integer, ByVal intTerm As Integer)
        MyClass.New(intDomainTerm, intDomain, intTerm, 0)
    End Sub

    Public Sub New(ByVal intDomainTerm As Integer, ByVal intDomain As Integer, ByVal intTerm As Integer, ByVal intExcludedCourse As Integer)
        MyBase.New()
        InitializeComponent()

        intDomainTermID = intDomainTerm
        intDomainID = intDomain
        intTermID = intTerm
        intExcludedCourseID = intExcludedCourse
    End Sub

    Public Sub FillForm()
        Try
            Cursor.Current = Cursors.WaitCursor

            lblDomain.Text = TELLERASettings.DomainTitleSingular & ":"

            Courses = New List(Of SharesSpaceCourse)

            ' The combo is bound to the term's domain terms before the stored value is selected,
            ' so that value exists in its list.
            cboDomain.DataSource = TELLERA.Common.List.CampusDomainTerms(intTermID)
            cboDomain.SelectedValue = intDomainTermID

            ' Subjects and instructors are bound before FillCourses, which reads both combos.
            SetSubjectsInstructors()
            FillCourses(List.Courses(intDomainTermID))

            ' The domain panel stays visible only when cross-domain cross-listings are allowed and
            ' the user has advanced listing access. Otherwise the user cannot leave the starting
            ' domain.
            If Not TELLERASettings.CampusAllowCrossDomainCrossListings OrElse Not TELLERAUser.SecurityAccess(SecurityProcess.AdvancedCourseListingDetails) Then
                pnlDomain.Visible = False
            End If

            If AllowMultiSelect Then
                dgvCourses.MultiSelect = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Both combos are reset to -1, the value FillCourses treats as no filter.
    ''' </summary>
    Private Sub SetSubjectsInstructors()
        Try
            cboSubject.DataSource = List.CampusSubjects(intDomainID, False, True)
            cboSubject.SelectedValue = -1

            cboInstructor.DataSource = List.CampusInstructors(intDomainTermID, False, True)
            cboInstructor.SelectedValue = -1
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Joins every active condition with AND. For example, subject 5, instructor 12 and excluded
    ''' course 40 give "SubjectID = 5 AND InstructorID = 12 AND ID &lt;&gt; 40". With no conditions
    ''' the filter is empty and all rows show.
    ''' </summary>
    Private Sub FillCourses(ByVal dvw As DataView)
        Try
            Dim strFilter As String = String.Empty

            ' When a combo has no valid selection it is set to -1, so the comparisons below skip
            ' it.
            If cboSubject.CheckValueSelected = Constants.EMSIDNothing Then
                cboSubject.SelectedValue = -1
            End If

            If cboInstructor.CheckValueSelected = Constants.EMSIDNothing Then
                cboInstructor.SelectedValue = -1
            End If

            If cboSubject.SelectedValue <> -1 Then
                strFilter = "SubjectID = " & cboSubject.SelectedValue
            End If

            If cboInstructor.SelectedValue <> -1 Then
                If strFilter = String.Empty Then
                    strFilter = "InstructorID = " & cboInstructor.SelectedValue
                Else
                    strFilter &= " AND InstructorID = " & cboInstructor.SelectedValue
                End If
            End If

            If txtCRN.Text <> String.Empty Then
                If strFilter = String.Empty Then
                    ' An asterisk splits the text, quotes are doubled, and brackets and parentheses
                    ' are removed. For example, "O'Ne*l (2)" becomes LIKE '%O''Ne%' AND ... LIKE
                    ' '%l 2%'.
                    strFilter = LikeFilter("CRN", txtCRN.Text.Replace("[", String.Empty).Replace("]", String.Empty).Replace("(", String.Empty).Replace(")", String.Empty))
                Else
                    strFilter &= " AND " & LikeFilter("CRN", txtCRN.Text.Replace("[", String.Empty).Replace("]", String.Empty).Replace("(", String.Empty).Replace(")", String.Empty))
                End If
            End If

            If txtCourseTitle.Text <> String.Empty Then
                If strFilter = String.Empty Then
                    ' The column name is bracketed because it contains a space.
                    strFilter = LikeFilter("[Course Title]", txtCourseTitle.Text.Replace("[", String.Empty).Replace("]", String.Empty).Replace("(", String.Empty).Replace(")", String.Empty))
                Else
                    strFilter &= " AND " & LikeFilter("[Course Title]", txtCourseTitle.Text.Replace("[", String.Empty).Replace("]", String.Empty).Replace("(", String.Empty).Replace(")", String.Empty))
                End If
            End If

            ' Keeps the course given to the constructor out of the list.
            If intExcludedCourseID <> 0 Then
                If strFilter = String.Empty Then
                    strFilter = "ID <> " & intExcludedCourseID
                Else
                    strFilter &= " AND ID <> " & intExcludedCourseID
                End If
            End If

            ' This DataView is either a fresh one from List.Courses or the grid's own view, and it
            ' is rebound to the grid.
            dvw.RowFilter = strFilter
            dgvCourses.DataSource = dvw
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' With no highlighted row, the thrown message goes to ErrorHandler and the dialog stays open.
    ''' </summary>
    Public Sub SelectCourse()
        Try
            Dim dgvr As DataGridViewRow = dgvCourses.RowSelected

            If dgvr Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            ' Courses is cleared and rebuilt from every selected row, with dgvr reused as the loop
            ' variable.
            If AllowMultiSelect Then
                Courses.Clear()
                For Each dgvr In dgvCourses.SelectedRows

                    Dim course As New SharesSpaceCourse
                    course.ID = CInt(dgvr.Cells("ID").Value)
                    course.CrossListParentID = CInt(dgvr.Cells("CrossListParentID").Value)
                    ' Nz turns a null cell into an empty string, so Contains does not fail.
                    If Nz(dgvr.Cells("Shares Space").Value, String.Empty).ToString.Contains("*") Then
                        course.Parent = True
                    End If

                    Courses.Add(course)
                Next
            Else
                ' In single-select mode only the ID is taken, from the one highlighted row.
                intCourseID = dgvr.Cells("ID").Value
            End If

            ' OK is set only here. Cancel closes without setting it.
            DialogResult = System.Windows.Forms.DialogResult.OK
            Close()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
End Class
