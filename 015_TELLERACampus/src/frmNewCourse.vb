' A Windows Forms dialog that either creates a new course with its date blocks, or adds date
' blocks to an existing course when a nonzero course ID is passed in. The constructors store the
' term, domain term, course ID, default dates and an optional course to copy. Load then runs
' FillForm, which sets up the layout and lookups, builds the in-memory dates table, copies the
' source course's fields and date blocks, and loads the user-defined fields (UDFs). Date blocks
' are held only in dtbCourseDates until OK. CreateCourse then validates the course, if shown, and
' every date row, and saves the course before the date blocks so they can take its ID. SetUDFValue
' and ClearUDFValue keep the Edited, Hidden and value columns of parent and child UDF rows in step
' on the shared dvwUDFs view.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions
Imports Constants = TELLERA.Common.Constants

Public Class frmNewCourse

    ''' <summary>
    ''' Term assigned to the Course that CreateCourse builds in new-course mode.
    ''' </summary>
    Private intTermID As Integer
    ''' <summary>
    ''' Domain term given to every CourseDates object built here and used to fill the instructor
    ''' list.
    ''' </summary>
    Private intDomainTermID As Integer
    ''' <summary>
    ''' A nonzero value switches the form to dates-only mode. FillForm hides the course panel, and
    ''' CreateCourse attaches each date block to this ID instead of to a new course.
    ''' </summary>
    Private intCourseID As Integer
    Private intCourseDatesID As Integer
    ''' <summary>
    ''' Default start date. AddCourseDates prefills it into each new date block unless it equals the
    ''' default DateTime value.
    ''' </summary>
    Private dteStartDate As DateTime
    Private dteEndDate As DateTime
    ''' <summary>
    ''' Course to copy. When set, FillForm prefills the fields and date blocks from it, and GetUDFs
    ''' passes its ID to the UDF query.
    ''' </summary>
    Private objCopyCourse As Course
    ''' <summary>
    ''' UDF rows shared by the UDF grid and Course.UDFs. SetUDFValue changes its RowFilter for
    ''' lookups and always restores "Hidden = 0" before the grid is shown again.
    ''' </summary>
    Private dvwUDFs As New DataView
    ''' <summary>
    ''' In-memory date blocks shown in dgvCourseDates through a fresh DataView. None of its rows
    ''' reach the database until CreateCourse runs.
    ''' </summary>
    Private dtbCourseDates As DataTable
    ''' <summary>
    ''' When True, the end of FillForm starts tmrStartup so the new-dates dialog opens by itself.
    ''' </summary>
    Private _NewCourseDatesOnStartup As Boolean
#Region "Events"

    Private Sub frmNewCourse_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        FillForm()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        CreateCourse()
    End Sub
    ''' <summary>
    ''' The button and a double-click on the UDF grid share this handler.
    ''' </summary>
    Private Sub btnSetUDFValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetUDFValue.Click, dgvUDFs.DoubleClick
        SetUDFValue()
    End Sub
    Private Sub btnClearUDFValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearUDFValue.Click
        ClearUDFValue()
    End Sub
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        AddCourseDates()
    End Sub
    ''' <summary>
    ''' The button and a double-click on the dates grid share this handler.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click, dgvCourseDates.DoubleClick
        EditCourseDates()
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        DeleteCourseDates()
    End Sub
    Private Sub tmrStartup_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrStartup.Tick
        ' The timer is turned off first so the dates dialog opens once. Opening it from a tick
        ' instead of from Load lets loading finish before the modal dialog appears.
        tmrStartup.Enabled = False
        AddCourseDates()
    End Sub
#End Region

#Region "Constructors"

    ''' <summary>
    ''' Chains to the full constructor with course ID 0, which means new-course mode, and no course
    ''' to copy.
    ''' </summary>
    Public Sub New(ByVal intDomainTerm As Integer, ByVal intTerm As Integer, ByVal dteStart As DateTime, ByVal dteEnd As DateTime)
        Me.New(intDomainTerm, intTerm, 0, dteStart, dteEnd, Nothing)
    End Sub
    Public Sub New(ByVal intDomainTerm As Integer, ByVal intTerm As Integer, ByVal dteStart As DateTime, ByVal dteEnd As DateTime, ByVal objCourse As Course)
        Me.New(intDomainTerm, intTerm, 0, dteStart, dteEnd, objCourse)
    End Sub
    Public Sub New(ByVal intDomainTerm As Integer, ByVal intTerm As Integer, ByVal intCourse As Integer, ByVal dteStart As DateTime, ByVal dteEnd As DateTime)
        Me.New(intDomainTerm, intTerm, intCourse, dteStart, dteEnd, Nothing)
    End Sub
    ''' <summary>
    ''' Only stores its arguments. All loading waits for FillForm on Load, so these values must be
    ''' set before the form is shown.
    ''' </summary>
    Public Sub New(ByVal intDomainTerm As Integer, ByVal intTerm As Integer, ByVal intCourse As Integer, ByVal dteStart As DateTime, ByVal dteEnd As DateTime, ByVal objCourse As Course)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        intDomainTermID = intDomainTerm
        intTermID = intTerm
        intCourseID = intCourse
        dteStartDate = dteStart
        dteEndDate = dteEnd
        objCopyCourse = objCourse
    End Sub

#End Region

#Region "Public Properties"

    Public ReadOnly Property CourseDatesID() As Integer
        Get
            Return intCourseDatesID
        End Get
    End Property

    Public Property NewCourseDatesOnStartup() As Boolean
        Get
            Return _NewCourseDatesOnStartup
        End Get
        Set(ByVal value As Boolean)
            _NewCourseDatesOnStartup = value
        End Set
    End Property

#End Region

#Region "Methods"

    Private Sub FillForm()
        Try
            Me.Cursor = Cursors.WaitCursor
            dgvCourseDates.DateFormat = TELLERAUser.FormatDateShort
            dgvCourseDates.TimeFormat = TELLERAUser.FormatTime
            ' Dates-only mode hides the course fields and shrinks the form. In new-course mode the
            ' subject and instructor lists are filled instead.
            If intCourseID <> 0 Then
                SplitContainer1.Panel1Collapsed = True
                Me.Text = "New Course Dates"
                ' Keeps the designed width and makes 385 both the minimum and the current height.
                ' FixedSingle then stops the user from resizing.
                Me.MinimumSize = New Size(Me.MinimumSize.Width, 385)
                Me.Size = Me.MinimumSize
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

                ' The Contains check removes the UDF tab only if it is still present, and then
                ' moves the selection back to the course tab.
                If tabNewCourse.TabPages.Contains(tabUDFs) Then
                    tabNewCourse.TabPages.Remove(tabUDFs)
                    tabNewCourse.SelectedTab = tabCourse
                End If
            Else
                lblSubject.Text = String.Format("{0}:", TELLERASettings.SubjectTitleSingular)
                ' The subject source depends on the user. System users get the subjects of their
                ' default domain, department users get those of their academic unit, and everyone
                ' else gets those of their own domain.
                If TELLERAUser.Type = Constants.UserType.System Then
                    cboSubject.DataSource = List.Subjects(Constants.CampusSubjectParentType.Domain, TELLERAUser.DefaultDomainID)
                Else
                    If TELLERAUser.AcademicType = Constants.AcademicType.Department Then
                        cboSubject.DataSource = List.Subjects(Constants.CampusSubjectParentType.AcademicUnit, TELLERAUser.DomainID, TELLERAUser.AcademicUnitID, -9999)
                    Else
                        cboSubject.DataSource = List.Subjects(Constants.CampusSubjectParentType.Domain, TELLERAUser.DomainID, -9999)
                    End If
                End If
                cboInstructor.DataSource = List.CampusInstructors(intDomainTermID, True, False, -9999)
            End If

            ' The table must exist before FillCourseDates binds it and before the copy loop below
            ' adds rows to it.
            CreateCourseDatesTable()
            FillCourseDates()

            If objCopyCourse IsNot Nothing Then
                ' Copy mode fills every course field from the source course, so the user can
                ' change only what differs, such as the section.
                Me.Text = "New Section"
                Me.txtCourseTitle.Text = objCopyCourse.CourseTitle
                Me.txtCourse.Text = objCopyCourse.CourseNumber
                Me.txtSection.Text = objCopyCourse.Section
                Me.cboSubject.SelectNothingFlag = False
                Me.cboSubject.SelectedValue = objCopyCourse.SubjectID
                Me.cboInstructor.SelectNothingFlag = False
                Me.cboInstructor.SelectedValue = objCopyCourse.InstructorID
                Me.numEstimatedEnrollment.Value = objCopyCourse.EstimatedEnrollment
                Me.numCreditHours.Value = objCopyCourse.CreditHours
                Me.txtNotes.Text = objCopyCourse.Notes

                ' Each of the source course's date blocks is loaded by ID and added back as a new
                ' grid row. The copies carry no course ID until CreateCourse saves them.
                Dim dvwCourseDates As DataView = List.CampusCourseDates(objCopyCourse.ID, 0)
                For Each drvCourseDates As DataRowView In dvwCourseDates
                    Dim objCourseDates As New CourseDates
                    objCourseDates.Load(CInt(drvCourseDates("ID")))
                    AddCourseDatesRecord(objCourseDates.StartDate, objCourseDates.EndDate, objCourseDates.StartEndTimeAreNull, objCourseDates.StartTime, objCourseDates.EndTime, objCourseDates.Sunday, objCourseDates.Monday, objCourseDates.Tuesday, objCourseDates.Wednesday, objCourseDates.Thursday, objCourseDates.Friday, objCourseDates.Saturday, objCourseDates.CourseTypeID, objCourseDates.RoomNotRequired)
                Next
                ' The view is disposed once its rows have been copied into dtbCourseDates.
                dvwCourseDates.Dispose()
                dvwCourseDates = Nothing
            End If

            ' The grid is bound to the same view object that CreateCourse later assigns to
            ' Course.UDFs. This lets SetUDFValue and ClearUDFValue edit the rows that get
            ' validated.
            dvwUDFs = GetUDFs()
            dgvUDFs.DataSource = dvwUDFs
            TELLERA.Common.Controls.Functions.DisableSort(dgvUDFs)
            ' A separate security process enables each field. A disabled field keeps any copied
            ' value, and CreateCourse still reads it.
            Me.txtCourseTitle.Enabled = TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusEditCourseTitle])
            Me.txtCourse.Enabled = TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusEditCourseNumber])
            Me.txtSection.Enabled = TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusEditCourseSection])
            Me.cboSubject.Enabled = TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusEditCourseSubject])
            Me.cboInstructor.Enabled = TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusEditCourseInstructor])
            Me.numEstimatedEnrollment.Enabled = TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusEditCourseEnrollment])
            Me.numCreditHours.Enabled = TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusEditCourseCreditHours])
            Me.txtNotes.Enabled = TELLERAUser.SecurityAccess(Constants.SecurityProcess.[CampusEditCourseNotes])

            ' The timer starts only at the end of loading, after the dates table exists, so
            ' AddCourseDates has a table to add its row to.
            If NewCourseDatesOnStartup Then
                tmrStartup.Enabled = True
            End If

        Catch ex As Exception
            ' Any failure is reported through ErrorHandler and the form stays open, possibly only
            ' partly filled.
            Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub FillCourseDates()
        Try
            ' Each call rebinds the grid to a new view over the same table. Add, edit and delete
            ' all call it after changing dtbCourseDates.
            dgvCourseDates.DataSource = New DataView(dtbCourseDates)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds one dates row. The Days, Course Type and room text columns are derived for display.
    ''' The raw day flags, RoomNotRequired and CourseTypeID columns are what CreateCourse and
    ''' EditCourseDates read back.
    ''' </summary>
    Private Sub AddCourseDatesRecord(ByVal dteStartDate As Date, ByVal dteEndDate As Date, ByVal blnStartEndTimesAreNull As Boolean, ByVal dteStartTime As Date, ByVal dteEndTime As Date, ByVal blnSunday As Boolean, ByVal blnMonday As Boolean, ByVal blnTuesday As Boolean, ByVal blnWednesday As Boolean, ByVal blnThursday As Boolean, ByVal blnFriday As Boolean, ByVal blnSaturday As Boolean, ByVal intCourseTypeID As Integer, ByVal blnRoomNotRequired As Boolean)
        Try
            Dim dtrCourseDates As DataRow = dtbCourseDates.NewRow
            Dim objCourseType As New CourseType
            ' The course type is loaded only to get the description shown in the Course Type
            ' column.
            objCourseType.Load(intCourseTypeID)
            dtrCourseDates.Item("Start Date") = dteStartDate
            dtrCourseDates.Item("End Date") = dteEndDate
            ' When the times are null, Start Time and End Time stay DBNull. CreateCourse and
            ' EditCourseDates check for this with IsNull.
            If blnStartEndTimesAreNull = False Then
                dtrCourseDates.Item("Start Time") = dteStartTime
                dtrCourseDates.Item("End Time") = dteEndTime
            End If
            dtrCourseDates.Item("Days") = GetCampusDaysOfWeek(blnSunday, blnMonday, blnTuesday, blnWednesday, blnThursday, blnFriday, blnSaturday)
            dtrCourseDates.Item("Course Type") = objCourseType.Description
            ' For example, True gives "Yes" and False gives an empty string. The column name is
            ' built from RoomTitleSingular and must match the name used in CreateCourseDatesTable.
            dtrCourseDates.Item(String.Format("{0} Not Required", TELLERASettings.RoomTitleSingular)) = IIf(blnRoomNotRequired = True, "Yes", String.Empty)
            dtrCourseDates.Item("Sunday") = blnSunday
            dtrCourseDates.Item("Monday") = blnMonday
            dtrCourseDates.Item("Tuesday") = blnTuesday
            dtrCourseDates.Item("Wednesday") = blnWednesday
            dtrCourseDates.Item("Thursday") = blnThursday
            dtrCourseDates.Item("Friday") = blnFriday
            dtrCourseDates.Item("Saturday") = blnSaturday
            dtrCourseDates.Item("RoomNotRequired") = blnRoomNotRequired
            dtrCourseDates.Item("CourseTypeID") = intCourseTypeID
            dtbCourseDates.Rows.Add(dtrCourseDates)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub CreateCourseDatesTable()
        Try
            ' These column names are the keys for every cell lookup in AddCourseDatesRecord,
            ' CreateCourse and EditCourseDates. Renaming one means changing all of those lookups.
            dtbCourseDates = New DataTable("Data")
            dtbCourseDates.Columns.Add("Start Date", Type.GetType("System.DateTime"))
            dtbCourseDates.Columns.Add("End Date", Type.GetType("System.DateTime"))
            dtbCourseDates.Columns.Add("Start Time", Type.GetType("System.DateTime"))
            dtbCourseDates.Columns.Add("End Time", Type.GetType("System.DateTime"))
            dtbCourseDates.Columns.Add("Days", Type.GetType("System.String"))
            dtbCourseDates.Columns.Add("Course Type", Type.GetType("System.String"))
            ' This column name depends on the RoomTitleSingular setting at the time the table is
            ' created.
            dtbCourseDates.Columns.Add(TELLERASettings.RoomTitleSingular & " Not Required", Type.GetType("System.String"))
            dtbCourseDates.Columns.Add("Sunday", Type.GetType("System.Boolean"))
            dtbCourseDates.Columns.Add("Monday", Type.GetType("System.Boolean"))
            dtbCourseDates.Columns.Add("Tuesday", Type.GetType("System.Boolean"))
            dtbCourseDates.Columns.Add("Wednesday", Type.GetType("System.Boolean"))
            dtbCourseDates.Columns.Add("Thursday", Type.GetType("System.Boolean"))
            dtbCourseDates.Columns.Add("Friday", Type.GetType("System.Boolean"))
            dtbCourseDates.Columns.Add("Saturday", Type.GetType("System.Boolean"))
            dtbCourseDates.Columns.Add("RoomNotRequired", Type.GetType("System.Boolean"))
            dtbCourseDates.Columns.Add("CourseTypeID", Type.GetType("System.Int32"))
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Function GetUDFs() As DataView
        ' Fetches the UDF rows for a new course through a stored procedure. @CourseID is added
        ' only in copy mode, so the source course's values can come back with the rows.
        Dim dacUDFs As New DataAccessComponent
        Dim prmUDFs As SqlClient.SqlParameterCollection = dacUDFs.ParameterCollection
        If Not objCopyCourse Is Nothing Then
            prmUDFs.Add("@CourseID", SqlDbType.Int).Value = objCopyCourse.ID
        End If
        ' Sorts rows with ParentRequired first, then by sequence, parent and IsChild, so rows that
        ' share a ParentUDFID stay together. The starting filter shows only rows whose Hidden flag
        ' is 0.
        Dim dvwUDFs As DataView = dacUDFs.Retrieve("tellera_CAM_NewCourse_UDFs", "ParentRequired DESC, Sequence, ParentDescription, ParentUDFID, IsChild, ChildSequence, Field", "Hidden = 0", prmUDFs)
        dacUDFs.Dispose()
        Return dvwUDFs
    End Function

    Private Sub CreateCourse()
        ' Runs in two phases: first it builds and validates everything, then it saves. Any
        ' validation failure returns before a single record is written.
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim objCourse As Course = Nothing
            ' A Course object is built only when the course panel is visible, that is, in
            ' new-course mode. In dates-only mode objCourse stays Nothing.
            If Not SplitContainer1.Panel1Collapsed Then
                objCourse = New Course
                objCourse.TermID = intTermID
                objCourse.SubjectID = CInt(Me.cboSubject.CheckValueSelected)
                objCourse.CourseNumber = Me.txtCourse.Text
                objCourse.Section = Me.txtSection.Text
                objCourse.CourseTitle = Me.txtCourseTitle.Text
                objCourse.InstructorID = CInt(Me.cboInstructor.CheckValueSelected)
                objCourse.EstimatedEnrollment = CInt(Me.numEstimatedEnrollment.Value)
                objCourse.Notes = Me.txtNotes.Text
                objCourse.CreditHours = CSng(Me.numCreditHours.Value)
                objCourse.RecordState = Constants.CampusRecordState.CreateNew
                objCourse.UDFs = dvwUDFs
                ' With this flag set, Validated also checks the required UDFs in dvwUDFs.
                objCourse.ValidateRequiredUDFs = True
                If Not objCourse.Validated Then
                    ' On failure, focus moves to the field that Validated named, and the user can
                    ' fix it and press OK again.
                    BaseObjects.Functions.SelectField(Me, objCourse.SelectedFieldName)
                    Return
                End If
            End If

            ' Every date row is validated and collected before anything is saved, so one bad row
            ' stops the whole save.
            Dim lstCourseDates As New List(Of Campus.CourseDates)
            For Each drw As DataGridViewRow In dgvCourseDates.Rows
                Dim objCourseDates As New CourseDates
                objCourseDates.DomainTermID = intDomainTermID
                objCourseDates.StartDate = CType(drw.Cells("Start Date").Value, DateTime)
                objCourseDates.EndDate = CType(drw.Cells("End Date").Value, DateTime)
                ' Time cells may hold DBNull, and then the CourseDates keeps its own default start
                ' and end times.
                If IsNull(drw.Cells("Start Time").Value) = False Then objCourseDates.StartTime = CType(drw.Cells("Start Time").Value, DateTime)
                If IsNull(drw.Cells("End Time").Value) = False Then objCourseDates.EndTime = CType(drw.Cells("End Time").Value, DateTime)
                objCourseDates.Sunday = CType(drw.Cells("Sunday").Value, Boolean)
                objCourseDates.Monday = CType(drw.Cells("Monday").Value, Boolean)
                objCourseDates.Tuesday = CType(drw.Cells("Tuesday").Value, Boolean)
                objCourseDates.Wednesday = CType(drw.Cells("Wednesday").Value, Boolean)
                objCourseDates.Thursday = CType(drw.Cells("Thursday").Value, Boolean)
                objCourseDates.Friday = CType(drw.Cells("Friday").Value, Boolean)
                objCourseDates.Saturday = CType(drw.Cells("Saturday").Value, Boolean)
                ' Each date block gets the form's notes text.
                objCourseDates.Notes = Me.txtNotes.Text
                objCourseDates.RoomNotRequired = CType(drw.Cells("RoomNotRequired").Value, Boolean)
                objCourseDates.RoomID = -1
                objCourseDates.CourseTypeID = CInt(drw.Cells("CourseTypeID").Value)
                If Not objCourseDates.Validated Then
                    BaseObjects.Functions.SelectField(Me, objCourseDates.SelectedFieldName)
                    Return
                End If
                lstCourseDates.Add(objCourseDates)
            Next drw
            ' The course is saved first so that its ID is available for the date blocks below.
            If Not objCourse Is Nothing Then objCourse.Save()

            ' Each block gets the new course's ID, or intCourseID in dates-only mode. With an
            ' empty grid only the course is saved. If one Save throws, the saves before it are not
            ' undone here, and the form stays open.
            For Each objCourseDates As CourseDates In lstCourseDates
                If Not objCourse Is Nothing Then
                    objCourseDates.CourseID = objCourse.ID
                Else
                    objCourseDates.CourseID = intCourseID
                End If
                objCourseDates.Save()
            Next objCourseDates
            ' DialogResult OK tells the caller that records were written.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub SetUDFValue()
        ' Opens the value dialog for the selected UDF and writes the result back into the row. It
        ' then clears the children of any parent items the dialog reports, and applies the
        ' dialog's updates to dependent UDFs.
        Try
            If dgvUDFs.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            Dim drwUDF As DataGridViewRow = dgvUDFs.RowSelected
            ' The ID is kept so that this row can be selected again after the filter is restored
            ' at the end.
            Dim intSetUDFParentItemId As Integer = CInt(drwUDF.Cells("ID").Value)

            Dim frmSetUDFValue As New BaseObjects.frmSetUDFValue(CInt(drwUDF.Cells("ID").Value), CStr(drwUDF.Cells("Field").Value), CType(drwUDF.Cells("FieldType").Value, Constants.UDFFieldType), drwUDF.Cells("ActualValue").Value, CBool(drwUDF.Cells("Multiline").Value), CBool(drwUDF.Cells("AllowMultiSelect").Value))

            Dim colDependentUDFs As New List(Of BaseObjects.DependentUDF)
            ' A separate view over the same table is used so that filtering for dependents leaves
            ' the grid's dvwUDFs filter alone.
            Dim dvwDependentUDFs As New DataView(dvwUDFs.Table)
            ' For example, a selected UDF with ID 12 gives the filter "Edited = 1 AND ParentUDFID
            ' = 12". Only children that have already been edited go to the dialog.
            dvwDependentUDFs.RowFilter = "Edited = 1 AND ParentUDFID = " & drwUDF.Cells("ID").Value
            For Each drwDependentUDF As DataRowView In dvwDependentUDFs
                colDependentUDFs.Add(New BaseObjects.DependentUDF With {.UDFTypeID = CInt(drwDependentUDF.Item("ID")), .FieldType = CType(drwDependentUDF.Item("FieldType"), Constants.UDFFieldType), .Description = drwDependentUDF.Item("Field").ToString.Trim, .FieldValue = drwDependentUDF.Item("ActualValue"), .Multiline = CBool(drwDependentUDF.Item("Multiline")), .AllowMultiSelect = CBool(drwDependentUDF.Item("AllowMultiSelect")), .RequiredType = CType(drwDependentUDF.Item("RequiredType"), Constants.UDFRequiredType)})
            Next

            frmSetUDFValue.EditedDependencies = colDependentUDFs
            If frmSetUDFValue.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then
                drwUDF.Cells("Edited").Value = 1
                ' How the value is written depends on the field type. Dates are stored raw and
                ' also formatted for display. A drop-down result of -9999 clears both cells, and
                ' any other value stores the item's ID and description. Numbers go into both cells
                ' unchanged.
                Select Case CType(drwUDF.Cells("FieldType").Value, Constants.UDFFieldType)
                    Case Constants.UDFFieldType.DateControl
                        If frmSetUDFValue.UDFValue <> Nothing Then
                            drwUDF.Cells("ActualValue").Value = frmSetUDFValue.UDFValue
                            drwUDF.Cells("Value").Value = Format(frmSetUDFValue.UDFValue, Variables.TELLERAUser.FormatDateShortPlusDay)
                        Else
                            drwUDF.Cells("ActualValue").Value = String.Empty
                            drwUDF.Cells("Value").Value = String.Empty
                        End If
                    Case Constants.UDFFieldType.DropDownList
                        If frmSetUDFValue.UDFValue <> -9999 Then
                            drwUDF.Cells("ActualValue").Value = frmSetUDFValue.UDFValue
                            drwUDF.Cells("Value").Value = frmSetUDFValue.ItemDescription
                        Else
                            drwUDF.Cells("ActualValue").Value = String.Empty
                            drwUDF.Cells("Value").Value = String.Empty
                        End If
                    Case Constants.UDFFieldType.AutoNumberControl, Constants.UDFFieldType.NumericControl
                        drwUDF.Cells("ActualValue").Value = frmSetUDFValue.UDFValue
                        drwUDF.Cells("Value").Value = frmSetUDFValue.UDFValue
                End Select
                ' For each parent item the dialog reports, the matching child rows (IsChild = 1)
                ' are blanked, marked edited and hidden.
                If frmSetUDFValue.ClearParentItemIDs.Count > 0 Then
                    For Each intParentUDFItemID As Integer In frmSetUDFValue.ClearParentItemIDs
                        dvwUDFs.RowFilter = "ParentUDFItemID = " & intParentUDFItemID & " AND IsChild = 1"
                        For Each drw As DataRowView In dvwUDFs
                            drw("Edited") = 1
                            drw("Hidden") = 1
                            drw("ActualValue") = String.Empty
                            drw("Value") = String.Empty
                        Next drw
                    Next intParentUDFItemID
                End If
                ' Commits the row edits so the table holds no pending changes before the dependent
                ' updates below.
                dvwUDFs.Table.AcceptChanges()

                ' Each dependent update finds its row by ID and is applied only when exactly one
                ' row matches. An empty result hides the row, and a real value shows it.
                Dim colUpdateDependentUDFs As List(Of BaseObjects.DependentUDF) = frmSetUDFValue.GetDependentUDFs
                For Each objDependent As BaseObjects.DependentUDF In colUpdateDependentUDFs
                    dvwUDFs.RowFilter = "ID = " & objDependent.UDFTypeID
                    If dvwUDFs.Count = 1 Then
                        With dvwUDFs.Item(0)
                            .Item("Edited") = 1
                            Select Case objDependent.FieldType
                                Case Constants.UDFFieldType.DateControl
                                    ' A date with no value clears the row and hides it, and a real
                                    ' date is stored and formatted with its day.
                                    If objDependent.FieldValue = Nothing Then
                                        .Item("ActualValue") = String.Empty
                                        .Item("Value") = String.Empty
                                        .Item("Hidden") = 1
                                    Else
                                        .Item("ActualValue") = objDependent.FieldValue
                                        .Item("Value") = Format(objDependent.FieldValue, Variables.TELLERAUser.FormatDateShortPlusDay)
                                        .Item("Hidden") = 0
                                    End If
                                Case Constants.UDFFieldType.DropDownList
                                    ' A drop-down value of -9999 clears and hides the row. Any
                                    ' other value stores the item and its description.
                                    If objDependent.FieldValue = -9999 Then
                                        .Item("ActualValue") = String.Empty
                                        .Item("Value") = String.Empty
                                        .Item("Hidden") = 1
                                    Else
                                        .Item("ActualValue") = objDependent.FieldValue
                                        .Item("Value") = objDependent.ListDescription
                                        .Item("Hidden") = 0
                                    End If
                                Case Constants.UDFFieldType.AutoNumberControl, Constants.UDFFieldType.NumericControl
                                    ' The value is compared as text, so both an empty value and
                                    ' -9999 (as "-9999") clear and hide the row.
                                    If objDependent.FieldValue.ToString = String.Empty OrElse objDependent.FieldValue.ToString = (-9999).ToString Then
                                        .Item("ActualValue") = String.Empty
                                        .Item("Value") = String.Empty
                                        .Item("Hidden") = 1
                                    Else
                                        .Item("ActualValue") = objDependent.FieldValue
                                        .Item("Value") = objDependent.FieldValue
                                        .Item("Hidden") = 0
                                    End If
                            End Select
                        End With
                    End If
                Next
                If colUpdateDependentUDFs.Count > 0 Then dvwUDFs.Table.AcceptChanges()

                ' Restoring the filter drops newly hidden rows out of the grid and brings newly
                ' shown ones in. The rows are then resized, and the edited row is selected again
                ' by its saved ID.
                dvwUDFs.RowFilter = "Hidden = 0"
                dgvUDFs.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
                For Each drw As DataGridViewRow In dgvUDFs.Rows
                    If drw.Cells("ID").Value = intSetUDFParentItemId Then drw.Selected = True
                Next drw
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ClearUDFValue()
        Try
            ' Clears the selected UDF value and marks the row as edited. ActualValue becomes
            ' DBNull here, while the other clearing paths use an empty string.
            If dgvUDFs.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            Dim drw As DataGridViewRow = dgvUDFs.RowSelected

            drw.Cells("Edited").Value = 1
            drw.Cells("ActualValue").Value = DBNull.Value
            drw.Cells("Value").Value = String.Empty
            ' For a parent row (IsChild 0), every child row whose ParentUDFID matches is blanked
            ' and hidden. A child row that is cleared hides itself instead.
            If drw.Cells("IsChild").Value = 0 Then
                For Each drvUDF As DataRowView In dvwUDFs
                    If drvUDF("ParentUDFID") = drw.Cells("ID").Value AndAlso drvUDF("IsChild") = 1 Then
                        drvUDF("Edited") = 1
                        drvUDF("Hidden") = 1
                        drvUDF("ActualValue") = String.Empty
                        drvUDF("Value") = String.Empty
                    End If
                Next drvUDF
            Else
                drw.Cells("Hidden").Value = 1
            End If
            ' Commits the edits and resizes the rows, since cleared multi-line values change the
            ' row heights.
            dvwUDFs.Table.AcceptChanges()
            dgvUDFs.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub AddCourseDates()
        Try
            ' Builds a CourseDates with the domain term and any default dates and opens
            ' frmNewCourseDates on it. Values are read back from the same object after OK, so the
            ' dialog must edit that object in place.
            Dim objCourseDates As New CourseDates
            objCourseDates.DomainTermID = intDomainTermID
            objCourseDates.DefineEditCourses = True
            ' Dates equal to the default DateTime value are not set, which leaves the object's own
            ' start and end dates in place.
            If dteStartDate <> Nothing Then objCourseDates.StartDate = dteStartDate
            If dteEndDate <> Nothing Then objCourseDates.EndDate = dteEndDate
            Dim frmNewCourseDates As New frmNewCourseDates(objCourseDates)
            Dim dlrNewCourseDates As DialogResult = frmNewCourseDates.ShowDialog(Me.MdiParent)
            If dlrNewCourseDates = Windows.Forms.DialogResult.OK Then
                ' After OK, the dialog's values become a new row, and the grid is rebound to show
                ' it.
                AddCourseDatesRecord(objCourseDates.StartDate, objCourseDates.EndDate, objCourseDates.StartEndTimeAreNull, objCourseDates.StartTime, objCourseDates.EndTime, objCourseDates.Sunday, objCourseDates.Monday, objCourseDates.Tuesday, objCourseDates.Wednesday, objCourseDates.Thursday, objCourseDates.Friday, objCourseDates.Saturday, objCourseDates.CourseTypeID, objCourseDates.RoomNotRequired)
                FillCourseDates()
            End If
            ' The dialog is disposed only after its result has been read from objCourseDates.
            frmNewCourseDates.Dispose()
            ' With NewCourseDatesOnStartup set, OK in the dates dialog saves as this form's OK
            ' does, and Cancel closes this form. This also applies to later New clicks.
            If NewCourseDatesOnStartup Then
                If dlrNewCourseDates = Windows.Forms.DialogResult.OK Then
                    CreateCourse()
                Else
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub EditCourseDates()
        Try
            ' Rebuilds a CourseDates from the selected row's raw columns and opens the dates
            ' dialog on it. After OK, every column is written back, including the derived display
            ' columns.
            If dgvCourseDates.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            Dim drwCourseDates As DataGridViewRow = dgvCourseDates.RowSelected
            Dim objCourseDates As New CourseDates
            objCourseDates.DefineEditCourses = True
            objCourseDates.DomainTermID = intDomainTermID
            objCourseDates.StartDate = CDate(drwCourseDates.Cells("Start Date").Value)
            objCourseDates.EndDate = CDate(drwCourseDates.Cells("End Date").Value)
            ' Null time cells are left unset, so the dialog receives the object's default times.
            If IsNull(drwCourseDates.Cells("Start Time").Value) = False Then objCourseDates.StartTime = CDate(drwCourseDates.Cells("Start Time").Value)
            If IsNull(drwCourseDates.Cells("End Time").Value) = False Then objCourseDates.EndTime = CDate(drwCourseDates.Cells("End Time").Value)
            objCourseDates.Sunday = CBool(drwCourseDates.Cells("Sunday").Value)
            objCourseDates.Monday = CBool(drwCourseDates.Cells("Monday").Value)
            objCourseDates.Tuesday = CBool(drwCourseDates.Cells("Tuesday").Value)
            objCourseDates.Wednesday = CBool(drwCourseDates.Cells("Wednesday").Value)
            objCourseDates.Thursday = CBool(drwCourseDates.Cells("Thursday").Value)
            objCourseDates.Friday = CBool(drwCourseDates.Cells("Friday").Value)
            objCourseDates.Saturday = CBool(drwCourseDates.Cells("Saturday").Value)
            objCourseDates.CourseTypeID = CInt(drwCourseDates.Cells("CourseTypeID").Value)
            objCourseDates.RoomNotRequired = CBool(drwCourseDates.Cells("RoomNotRequired").Value)

            Dim frmNewCourseDates As New frmNewCourseDates(objCourseDates)
            If frmNewCourseDates.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then
                Dim objCourseType As New CourseType
                ' The course type is reloaded because the dialog may have changed CourseTypeID,
                ' and the Course Type column shows its description.
                objCourseType.Load(objCourseDates.CourseTypeID)
                drwCourseDates.Cells("Start Date").Value = objCourseDates.StartDate
                drwCourseDates.Cells("End Date").Value = objCourseDates.EndDate
                ' StartEndTimeAreNull decides whether both time cells get DBNull or the new times.
                If objCourseDates.StartEndTimeAreNull Then
                    drwCourseDates.Cells("Start Time").Value = DBNull.Value
                    drwCourseDates.Cells("End Time").Value = DBNull.Value
                Else
                    drwCourseDates.Cells("Start Time").Value = objCourseDates.StartTime
                    drwCourseDates.Cells("End Time").Value = objCourseDates.EndTime
                End If
                drwCourseDates.Cells("Days").Value = GetCampusDaysOfWeek(objCourseDates.Sunday, objCourseDates.Monday, objCourseDates.Tuesday, objCourseDates.Wednesday, objCourseDates.Thursday, objCourseDates.Friday, objCourseDates.Saturday)
                drwCourseDates.Cells("Course Type").Value = objCourseType.Description
                drwCourseDates.Cells(String.Format("{0} Not Required", TELLERASettings.RoomTitleSingular)).Value = IIf(objCourseDates.RoomNotRequired = True, "Yes", String.Empty)
                drwCourseDates.Cells("Sunday").Value = objCourseDates.Sunday
                drwCourseDates.Cells("Monday").Value = objCourseDates.Monday
                drwCourseDates.Cells("Tuesday").Value = objCourseDates.Tuesday
                drwCourseDates.Cells("Wednesday").Value = objCourseDates.Wednesday
                drwCourseDates.Cells("Thursday").Value = objCourseDates.Thursday
                drwCourseDates.Cells("Friday").Value = objCourseDates.Friday
                drwCourseDates.Cells("Saturday").Value = objCourseDates.Saturday
                drwCourseDates.Cells("CourseTypeID").Value = objCourseDates.CourseTypeID
                drwCourseDates.Cells("RoomNotRequired").Value = objCourseDates.RoomNotRequired
                ' Commits the cell edits, which pass through the grid's bound view into
                ' dtbCourseDates, and then rebinds the grid.
                dtbCourseDates.AcceptChanges()
                FillCourseDates()
            End If
            frmNewCourseDates.Dispose()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub DeleteCourseDates()
        Try
            ' Removing the grid row removes its row from the bound table, and AcceptChanges then
            ' commits that removal. Nothing touches the database, since these rows have not been
            ' saved yet.
            If dgvCourseDates.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            dgvCourseDates.Rows.Remove(dgvCourseDates.RowSelected)
            dtbCourseDates.AcceptChanges()
            FillCourseDates()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
