' Holds one course record in a private structure and moves it to and from the database through one
' stored procedure, with an @EditType parameter choosing read, add, update or delete. Load reads a
' single row into the structure, also pulls that call's column schema into Columns, and reloads
' the course's user-defined fields. Save runs Validated first, then sends the editable fields and
' the change counter. On add it also packs every filled user-defined value into XML. Save and
' Delete report database failures by throwing exceptions, while validation and user-declined
' deletes simply return False.
Option Explicit On

''' <summary>
''' Course object
''' </summary>
''' <remarks>A course is associated with a campus</remarks>
Public Class Course
    Inherits TELLERA.Common.BaseObjects.TELLERAObject

    ''' <summary>
    ''' Backing store for every property. In a Structure, Dim fields are public like the others. The
    ''' fields from TermCode down are filled only by Load, and Save never sends them.
    ''' </summary>
    Private Structure stcCourse

        Public TermID As Integer
        Public SubjectID As Integer
        Public CRN As String
        Public Course As String
        Public Section As String
        Public CourseTitle As String
        Public InstructorID As Integer
        Public EstimatedEnrollment As Integer
        Public ActualEnrollment As Integer
        Public CreditHours As Single
        Public RecordState As Common.Constants.CampusRecordState
        Public ReservationID As Integer
        Public Notes As String
        Dim TermCode As String
        Dim TermDescription As String
        Dim Subject As String
        Dim Instructor As String
        Dim UnitAccess As Boolean
        Dim DefineEditCourses As Boolean
        Dim SetCoursePreferences As Boolean
        Dim CrossListParentID As Integer
        Dim Unit As String
        Dim Published As Boolean
        Dim TermStartDate As Date
        Dim TermEndDate As Date
        Dim DomainID As Integer
        Dim DomainTermID As Integer
        Dim UDFs As DataView
    End Structure

    ''' <summary>
    ''' Held as a value-type field, so the property accessors read and write its members in place
    ''' rather than on a copy.
    ''' </summary>
    Private stcCurrentCourse As stcCourse

    ' Used for data access component
    Private dac As TELLERA.Common.DataAccessComponent

    Public Property TermID() As Integer
        Get
            TermID = stcCurrentCourse.TermID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentCourse.TermID = Value
        End Set
    End Property

    Public Property SubjectID() As Integer
        Get
            SubjectID = stcCurrentCourse.SubjectID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentCourse.SubjectID = Value
        End Set
    End Property

    Public Property CRN() As String
        Get
            CRN = stcCurrentCourse.CRN
        End Get
        Set(ByVal Value As String)
            stcCurrentCourse.CRN = Value
        End Set
    End Property

    Public Property CourseNumber() As String
        Get
            CourseNumber = stcCurrentCourse.Course
        End Get
        Set(ByVal Value As String)
            stcCurrentCourse.Course = Value
        End Set
    End Property

    Public Property Section() As String
        Get
            Section = stcCurrentCourse.Section
        End Get
        Set(ByVal Value As String)
            stcCurrentCourse.Section = Value
        End Set
    End Property

    Public Property CourseTitle() As String
        Get
            CourseTitle = stcCurrentCourse.CourseTitle
        End Get
        Set(ByVal Value As String)
            stcCurrentCourse.CourseTitle = Value
        End Set
    End Property

    Public Property InstructorID() As Integer
        Get
            InstructorID = stcCurrentCourse.InstructorID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentCourse.InstructorID = Value
        End Set
    End Property

    Public Property EstimatedEnrollment() As Integer
        Get
            EstimatedEnrollment = stcCurrentCourse.EstimatedEnrollment
        End Get
        Set(ByVal Value As Integer)
            stcCurrentCourse.EstimatedEnrollment = Value
        End Set
    End Property

    ''' <summary>
    ''' Read-only here: only Load sets it, and Save does not send it to the procedure.
    ''' </summary>
    Public ReadOnly Property ActualEnrollment() As Integer
        Get
            ActualEnrollment = stcCurrentCourse.ActualEnrollment
        End Get
    End Property

    Public Property CreditHours() As Single
        Get
            CreditHours = stcCurrentCourse.CreditHours
        End Get
        Set(ByVal Value As Single)
            stcCurrentCourse.CreditHours = Value
        End Set
    End Property

    Public Property RecordState() As Common.Constants.CampusRecordState
        Get
            RecordState = stcCurrentCourse.RecordState
        End Get
        Set(ByVal Value As Common.Constants.CampusRecordState)
            stcCurrentCourse.RecordState = Value
        End Set
    End Property

    Public Property ReservationID() As Integer
        Get
            ReservationID = stcCurrentCourse.ReservationID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentCourse.ReservationID = Value
        End Set
    End Property

    Public Property Notes() As String
        Get
            Notes = stcCurrentCourse.Notes
        End Get
        Set(ByVal Value As String)
            stcCurrentCourse.Notes = Value
        End Set
    End Property

    Public ReadOnly Property TermCode() As String
        Get
            TermCode = stcCurrentCourse.TermCode
        End Get
    End Property

    Public ReadOnly Property TermDescription() As String
        Get
            TermDescription = stcCurrentCourse.TermDescription
        End Get
    End Property


    Public Property Subject() As String
        Get
            Subject = stcCurrentCourse.Subject
        End Get
        Set(ByVal Value As String)
            stcCurrentCourse.Subject = Value
        End Set
    End Property

    Public Property Instructor() As String
        Get
            Instructor = stcCurrentCourse.Instructor
        End Get
        Set(ByVal Value As String)
            stcCurrentCourse.Instructor = Value
        End Set
    End Property

    ''' <summary>
    ''' Save on add sets a RowFilter on this same view and never clears it, so a caller holding this
    ''' view sees only filled rows afterwards.
    ''' </summary>
    Public Property UDFs() As DataView
        Get
            UDFs = stcCurrentCourse.UDFs
        End Get
        Set(ByVal Value As DataView)
            stcCurrentCourse.UDFs = Value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to False. When True, Validated also fails if any visible, required user-defined
    ''' field is empty.
    ''' </summary>
    Private blnValidateRequiredUDFs As Boolean

    Public Property ValidateRequiredUDFs() As Boolean
        Get
            ValidateRequiredUDFs = blnValidateRequiredUDFs
        End Get
        Set(ByVal Value As Boolean)
            blnValidateRequiredUDFs = Value
        End Set
    End Property

    Public ReadOnly Property UnitAccess() As Boolean
        Get
            UnitAccess = stcCurrentCourse.UnitAccess
        End Get
    End Property

    Public ReadOnly Property DefineEditCourses() As Boolean
        Get
            DefineEditCourses = stcCurrentCourse.DefineEditCourses
        End Get
    End Property
    Public ReadOnly Property SetCoursePreferences() As Boolean
        Get
            SetCoursePreferences = stcCurrentCourse.SetCoursePreferences
        End Get
    End Property

    Public ReadOnly Property CrossListParentID() As Integer
        Get
            CrossListParentID = stcCurrentCourse.CrossListParentID
        End Get
    End Property

    Public ReadOnly Property Unit() As String
        Get
            Unit = stcCurrentCourse.Unit
        End Get
    End Property

    Public ReadOnly Property Published() As Boolean
        Get
            Published = stcCurrentCourse.Published
        End Get
    End Property

    Public ReadOnly Property TermStartDate() As Date
        Get
            TermStartDate = stcCurrentCourse.TermStartDate
        End Get
    End Property

    Public ReadOnly Property TermEndDate() As Date
        Get
            TermEndDate = stcCurrentCourse.TermEndDate
        End Get
    End Property

    Public ReadOnly Property DomainID() As Integer
        Get
            DomainID = stcCurrentCourse.DomainID
        End Get
    End Property

    Public ReadOnly Property DomainTermID() As Integer
        Get
            DomainTermID = stcCurrentCourse.DomainTermID
        End Get
    End Property

    ''' <summary>
    ''' Initializes Course
    ''' </summary>
    ''' <remarks>Table layout:
    ''' <list type="table">
    ''' <item>ID - PK, system generated</item>
    ''' <item>TermID - FK to List_Terms </item>
    ''' <item>SubjectID - FK to List_Subjects</item>
    ''' <item>CRN - User entered unique designator</item>
    ''' <item>Course - User entered unique designator</item>
    ''' <item>Section - User entered unique designator</item>
    ''' <item>CourseTitle - User entered</item>
    ''' <item>InstructorID - FK to Users</item>
    ''' <item>EstimatedEnrollment - User entered</item>
    ''' <item>ActualEnrollment - Calculated</item>
    ''' <item>CreditHours - User entered</item>
    ''' <item>RecordState - Enumerated value representing one of the states in CampusRecordState</item>
    ''' <item>ReservationID - FK to Reservation.ID</item>
    ''' <item>Unit</item>
    ''' <item>Notes</item>
    ''' <item>DateAdded - System generated</item>
    ''' <item>AddedBy - System generated</item>
    ''' <item>DateChanged - System generated</item>
    ''' <item>ChangedBy - System generated</item>
    ''' <item>ChangeCounter - System generated, see Common.BaseObjects.TELLERAObject</item>
    ''' </list>
    ''' </remarks>
    Public Sub New()
        ' The base receives the object name and the stored procedure name that Load, Save and
        ' Delete all pass as Me.StoredProcedure.
        MyBase.New("Course", "tellera_CAM_Course_Edit")
        ' Initialize string variables rather than leave them Nothing
        stcCurrentCourse.CRN = String.Empty

        ' Uses ID 0 because no record exists yet, so a new course still has a UDF view for Save to
        ' read its values from on add.
        stcCurrentCourse.UDFs = Common.LocalList.UserDefinedFields(Common.Constants.ParentType.Course, 0)

    End Sub

    ''' <summary>
    ''' Loads a course and populates CourseFields collection 
    ''' </summary>
    ''' <param name="intCampusCourseID">ID of Course</param>
    Public Overrides Sub Load(ByVal intCampusCourseID As Integer)

        Dim dtrReader As DataTableReader
        Dim dacParms As SqlClient.SqlParameterCollection

        ' A new data access component is created for each call and is disposed before the method
        ' returns.
        dac = New TELLERA.Common.DataAccessComponent()
        dacParms = dac.ParameterCollection

        ' ReadMe makes the procedure return the record. The current user's ID is sent alongside
        ' the record ID.
        dacParms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.ReadMe
        dacParms.Add("@ID", SqlDbType.Int).Value = intCampusCourseID
        dacParms.Add("@UserID", SqlDbType.Int).Value = Common.Globals.Variables.TELLERAUser.ID

        ' This is a shared setting, set before the reader and schema calls that follow. It is not
        ' reset in this class.
        Common.DataAccessComponent.PersistConnection = True

        dtrReader = dac.ExecuteReader(Me.StoredProcedure, dacParms)
        ' Columns gets the schema of the same procedure call. Validated walks its rows, reading
        ' ColumnName, ColumnSize and AllowDBNull.
        Me.Columns = dac.GetSchemaTable(Me.StoredProcedure, dacParms)

        ' If no row comes back, the structure and ID keep their previous values, but the UDF view
        ' is still reloaded for the current ID.
        If dtrReader.Read Then
            ' Required fields
            ID = dtrReader("ID")
            ' Columns read without Nz must not be DBNull, or the implicit conversion to the
            ' field's type throws. Nz is used only for the nullable text columns and the term
            ' dates.
            stcCurrentCourse.TermID = dtrReader("TermID")
            stcCurrentCourse.TermCode = dtrReader("TermCode")
            stcCurrentCourse.TermDescription = dtrReader("TermDescription")
            stcCurrentCourse.SubjectID = dtrReader("SubjectID")
            stcCurrentCourse.Subject = dtrReader("Subject")
            stcCurrentCourse.CRN = Common.Globals.Functions.Nz(dtrReader("CRN"), String.Empty)
            stcCurrentCourse.Course = Common.Globals.Functions.Nz(dtrReader("Course"), String.Empty)
            stcCurrentCourse.Section = Common.Globals.Functions.Nz(dtrReader("Section"), String.Empty)
            stcCurrentCourse.CourseTitle = Common.Globals.Functions.Nz(dtrReader("CourseTitle"), String.Empty)
            stcCurrentCourse.InstructorID = dtrReader("InstructorID")
            stcCurrentCourse.EstimatedEnrollment = dtrReader("EstimatedEnrollment")
            stcCurrentCourse.ActualEnrollment = dtrReader("ActualEnrollment")
            stcCurrentCourse.CreditHours = dtrReader("CreditHours")
            stcCurrentCourse.RecordState = dtrReader("RecordState")
            stcCurrentCourse.ReservationID = dtrReader("ReservationID")
            stcCurrentCourse.Notes = Common.Globals.Functions.Nz(dtrReader("Notes"), String.Empty)
            stcCurrentCourse.Instructor = dtrReader("Instructor")
            ' Audit dates are kept as strings formatted with the user's short date-time format,
            ' not as Date values.
            DateAdded = Format(dtrReader("DateAdded"), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            AddedBy = dtrReader("AddedBy")
            DateChanged = Format(dtrReader("DateChanged"), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            ChangedBy = dtrReader("ChangedBy")
            ' Kept so that Save can send it back with @ChangeCounter. An update that returns a
            ' zero Success is then reported as another user's change.
            ChangeCounter = dtrReader("ChangeCounter")
            stcCurrentCourse.UnitAccess = dtrReader("UnitAccess")
            stcCurrentCourse.DefineEditCourses = dtrReader("DefineEditCourses")
            stcCurrentCourse.SetCoursePreferences = dtrReader("SetCoursePreferences")
            stcCurrentCourse.CrossListParentID = dtrReader("CrossListParentID")
            stcCurrentCourse.Unit = Common.Globals.Functions.Nz(dtrReader("Unit"), String.Empty)
            stcCurrentCourse.Published = dtrReader("Published")
            ' A null StartDate or EndDate becomes Nothing, which assigns the default Date value
            ' rather than failing.
            stcCurrentCourse.TermStartDate = Common.Globals.Functions.Nz(dtrReader("StartDate"), Nothing)
            stcCurrentCourse.TermEndDate = Common.Globals.Functions.Nz(dtrReader("EndDate"), Nothing)
            stcCurrentCourse.DomainID = dtrReader("DomainID")
            stcCurrentCourse.DomainTermID = dtrReader("DomainTermID")


        End If
        ' The reader is closed before the UDF lookup and before the component is disposed.
        dtrReader.Close()

        ' Replaces the UDF view with one for the loaded ID, discarding any view set through the
        ' UDFs property.
        stcCurrentCourse.UDFs = Common.LocalList.UserDefinedFields(Common.Constants.ParentType.Course, ID)

        dac.Dispose()
        dac = Nothing
        dacParms = Nothing

    End Sub

    Public Overrides Function Save() As Boolean

        Dim intSuccess As Integer
        Dim intEditType As Integer
        Dim dtrReader As DataTableReader
        Dim dacParms As SqlClient.SqlParameterCollection
        Dim dsUDFs As DataSet
        Dim dtUDF As DataTable
        Dim drUDF As DataRow

        ' When validation fails, Validated has already shown the errors. Save then returns its
        ' default False without touching the database.
        If Validated() Then
            dac = New TELLERA.Common.DataAccessComponent
            dacParms = dac.ParameterCollection

            Common.DataAccessComponent.PersistConnection = True

            ' A zero ID marks a record that has never been saved, so the procedure is told to add
            ' rather than update.
            If ID = 0 Then
                intEditType = Common.Constants.EditType.Add
            Else
                intEditType = Common.Constants.EditType.Update
            End If

            ' Although I would like to loop through the columns names
            ' And pass parameters dynamically, there doesn't seem to be a way
            ' To do this with a stored procedure, which requires that parameters
            ' Are accounted for in the CREATE statement, in which order is important, and
            ' Which has many differences from the applicable ADD and UPDATE statements

            dacParms.Add("@EditType", SqlDbType.Int).Value = intEditType
            ' Names must match the procedure's parameters. ActualEnrollment and the read-only
            ' joined fields are never sent.
            dacParms.Add("@ID", SqlDbType.Int).Value = ID
            dacParms.Add("@TermID", SqlDbType.Int).Value = stcCurrentCourse.TermID
            dacParms.Add("@SubjectID", SqlDbType.Int).Value = stcCurrentCourse.SubjectID
            dacParms.Add("@CRN", SqlDbType.NVarChar).Value = stcCurrentCourse.CRN
            dacParms.Add("@Course", SqlDbType.NVarChar).Value = stcCurrentCourse.Course
            dacParms.Add("@Section", SqlDbType.NVarChar).Value = stcCurrentCourse.Section
            dacParms.Add("@CourseTitle", SqlDbType.NVarChar).Value = stcCurrentCourse.CourseTitle
            dacParms.Add("@InstructorID", SqlDbType.Int).Value = stcCurrentCourse.InstructorID
            dacParms.Add("@EstimatedEnrollment", SqlDbType.Int).Value = stcCurrentCourse.EstimatedEnrollment
            dacParms.Add("@RecordState", SqlDbType.Int).Value = stcCurrentCourse.RecordState
            dacParms.Add("@ReservationID", SqlDbType.Int).Value = stcCurrentCourse.ReservationID
            dacParms.Add("@Notes", SqlDbType.NVarChar).Value = stcCurrentCourse.Notes
            dacParms.Add("@CreditHours", SqlDbType.Real).Value = stcCurrentCourse.CreditHours
            ' The save sends the user's name, whereas Load sends the user's ID.
            dacParms.Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
            ' Sent for both add and update. The update's Success result is what detects a
            ' conflicting edit.
            dacParms.Add("@ChangeCounter", SqlDbType.Int).Value = Me.ChangeCounter

            ' User-defined values are bundled only on add. An update sends no UDF values from this
            ' method.
            If intEditType = Common.Constants.EditType.Add Then
                dsUDFs = New DataSet("UDFs")
                dtUDF = dsUDFs.Tables.Add("Data")
                ' Attribute mapping makes GetXml emit each row as an attribute-only element, e.g.
                ' <UDFs><Data ID="7" Value="Lab" /></UDFs>, with both values as strings.
                dtUDF.Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                dtUDF.Columns.Add("Value", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                ' Excludes null and empty values, so a field left blank sends no row at all. The
                ' filter stays set on the view afterwards.
                stcCurrentCourse.UDFs.RowFilter = "ActualValue Is Not Null AND ActualValue <> ''"
                For Each drvUDF As DataRowView In stcCurrentCourse.UDFs
                    drUDF = dtUDF.NewRow()
                    drUDF.Item("ID") = drvUDF.Item("ID")
                    drUDF.Item("Value") = drvUDF.Item("ActualValue")
                    dtUDF.Rows.Add(drUDF)
                Next
                dacParms.Add("@UDFList", SqlDbType.Xml).Value = dsUDFs.GetXml()
            End If

            dtrReader = dac.ExecuteReader(Me.StoredProcedure, dacParms)

            ' On add, the procedure returns the new key as NextCounter, which becomes this
            ' object's ID.
            If intEditType = Common.Constants.EditType.Add Then
                If dtrReader.Read() Then
                    ID = dtrReader("NextCounter")
                    dtrReader.Close()
                    ' Converting True to Integer gives -1, so success is -1 rather than 1. The
                    ' check below only tests for zero, so this still passes.
                    intSuccess = (ID > 0)
                End If
            Else
                ' On update, the procedure's Success column is taken as the result. A zero value
                ' leads to the concurrency exception below.
                If dtrReader.Read() Then
                    intSuccess = dtrReader("Success")
                    dtrReader.Close()
                End If
            End If

            ' Zero covers both a zero result and no row returned at all. The object is marked
            ' Invalid and the exception carries TELLERAException as its inner exception.
            If intSuccess = 0 Then
                Invalid = True
                dtrReader.Close()
                dac.Dispose()
                dac = Nothing
                Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Common.Globals.Variables.TELLERAException)
            End If

            dac.Dispose()
            dac = Nothing
            dacParms = Nothing
            ' The only path that returns True. Every other path either returns False or throws.
            Save = True
        End If


    End Function

    Public Overrides Function Delete(ByVal intCampusCourseID As Integer) As Boolean

        ' This overload always asks the user to confirm before deleting.
        Return Delete(intCampusCourseID, False)

    End Function

    ''' <summary>
    ''' Deletes record from database
    ''' </summary>
    ''' <param name="intCampusCourseID">ID of course to delete</param>
    Public Overloads Function Delete(ByVal intCampusCourseID As Integer, ByVal blnNoMessage As Boolean) As Boolean

        Dim dacParms As SqlClient.SqlParameterCollection

        dac = New TELLERA.Common.DataAccessComponent()
        dacParms = dac.ParameterCollection

        ' The error list is switched to message type before checking it. If errors are already
        ' recorded, they are shown and nothing is deleted.
        ErrorList.ErrorType = Common.Globals.ErrorList.Type.Message

        Common.DataAccessComponent.PersistConnection = True

        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else

            ' Passing True skips the confirmation prompt. If the user declines the prompt, the
            ' function falls through and returns False.
            If blnNoMessage OrElse Common.Globals.Messages.VerifyDelete(Name) Then

                dacParms.Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.Delete
                ' Deletes the record whose ID is passed in, not necessarily this object's own ID.
                dacParms.Add("@ID", SqlDbType.Int).Value = intCampusCourseID

                ' A zero result from Execute is treated as failure. The component is disposed
                ' before the exception is thrown.
                If dac.Execute(Me.StoredProcedure, dacParms) = 0 Then
                    dac.Dispose()
                    dac = Nothing
                    Throw New Exception("Delete operation failed.", Common.Globals.Variables.TELLERAException)
                End If

                dac.Dispose()
                dac = Nothing
                dacParms = Nothing
                Return True
            End If

        End If

        ' Reached only when nothing was deleted, either because errors existed or the user
        ' declined. The function then returns False.
        dac.Dispose()
        dac = Nothing

    End Function

    ''' <summary>
    ''' Validates a Course
    ''' </summary>
    ''' <returns>True/False</returns>
    Public Overrides Function Validated() As Boolean

        Dim dtrValidate As DataRow

        ' Will call base to clear error log and set column info
        MyBase.Validated()

        ' Only the columns named below are checked. Any other column in the schema passes without
        ' a check.
        For Each dtrValidate In Columns.Rows
            Select Case dtrValidate("ColumnName").ToString
                Case "TermID"
                    Common.Globals.Functions.ValidateFieldComboBox(stcCurrentCourse.TermID, "Term", ErrorList)
                Case "SubjectID"
                    ' The field label shown in errors comes from the subject title setting, not a
                    ' fixed string.
                    Common.Globals.Functions.ValidateFieldComboBox(stcCurrentCourse.SubjectID, Common.Globals.Variables.TELLERASettings.SubjectTitleSingular, ErrorList)
                Case "Course"
                    ' True marks the field as required, and the column's ColumnSize from the
                    ' schema is passed as the length limit.
                    Common.Globals.Functions.ValidateFieldString(stcCurrentCourse.Course, "Course Number", True, dtrValidate("ColumnSize"), ErrorList)
                Case "Section"
                    Common.Globals.Functions.ValidateFieldString(stcCurrentCourse.Section, "Section", True, dtrValidate("ColumnSize"), ErrorList)
                Case "CourseTitle"
                    Common.Globals.Functions.ValidateFieldString(stcCurrentCourse.CourseTitle, "Course Title", True, dtrValidate("ColumnSize"), ErrorList)
                Case "InstructorID"
                    Common.Globals.Functions.ValidateFieldComboBox(stcCurrentCourse.InstructorID, "Instructor", ErrorList)
                Case "Notes"
                    ' Notes are required only when the database column disallows nulls.
                    Common.Globals.Functions.ValidateFieldString(stcCurrentCourse.Notes, "Notes", Not dtrValidate("AllowDBNull"), dtrValidate("ColumnSize"), ErrorList)
            End Select
            ' Called for every schema column, whether or not it produced an error.
            SetSelectedField(dtrValidate("ColumnName"))
        Next

        If blnValidateRequiredUDFs Then
            Dim dvUDFView As DataView
            ' A separate view over the underlying table means Save's RowFilter on the stored view
            ' neither hides rows here nor is altered by this filter.
            dvUDFView = New DataView(stcCurrentCourse.UDFs.Table)
            ' For example, a visible field with RequiredType other than None and an ActualValue of
            ' '' matches. One such row is enough to add a single combined error.
            dvUDFView.RowFilter = "Hidden = 0 AND RequiredType <> " & Common.Constants.UDFRequiredType.None & " AND (ActualValue Is Null OR ActualValue = '')"
            If dvUDFView.Count > 0 Then
                SetSelectedField("UDFs")
                ErrorList.Add("One or more User Defined Fields are required.")
            End If
        End If

        ' With errors present, they are shown and the function returns its default False.
        If ErrorList.ErrorsExist Then
            ErrorList.Show()
        Else
            Return True
        End If

    End Function

End Class
