''' <summary>
''' Extends the base report setup with five constraint lists: terms, units, course types, campus
''' buildings and campus room types. Each list is loaded from tellera_RPT_Constraints in
''' GetConstraints and exposed through a read-only property. SaveSettings writes the edited lists
''' back through the base class's per-type save, so GetConstraints must run first for the views to
''' be filled. DomainID limits which unit, building and room type selections are saved and, when
''' nonzero, drives a stored-procedure cleanup before the constraints are reloaded.
''' </summary>
Public Class ReportSetupCampus

    Inherits Common.BaseObjects.ReportSetup

#Region "Private Variables"
    Private dvwUnits As DataView
    Private dvwCourseTypes As DataView
    Private dvwBuildings As DataView
    Private dvwRoomTypes As DataView
    Private dvwTerms As DataView
#End Region

#Region "Properties"

    ''' <summary>
    ''' Domain used to scope the cleanup and the filter for saving selected rows. A value of zero
    ''' turns the cleanup off.
    ''' </summary>
    Private _DomainID As Integer
#End Region

    Public ReadOnly Property Terms() As DataView
        Get
            Return Me.dvwTerms
        End Get
    End Property

    Public ReadOnly Property Units() As DataView
        Get
            Return Me.dvwUnits
        End Get
    End Property

    Public ReadOnly Property CourseTypes() As DataView
        Get
            Return Me.dvwCourseTypes
        End Get
    End Property

    Public ReadOnly Property CampusBuildings() As DataView
        Get
            Return Me.dvwBuildings
        End Get
    End Property

    Public ReadOnly Property CampusRoomTypes() As DataView
        Get
            Return Me.dvwRoomTypes
        End Get
    End Property

    Public Property DomainID() As Integer
        Get
            Return _DomainID
        End Get
        Set(ByVal value As Integer)
            _DomainID = value
        End Set
    End Property

    Public Overrides Sub GetConstraints()
        MyBase.GetConstraints()

        ' After the base constraints load, new setups, unmemorized ones and memorized ones being
        ' edited are cleaned for the current domain before their constraints are read.
        If Not Memorized OrElse EditMemorized OrElse IsNew() Then CleanupReportSetup()

        Dim dac As New Common.DataAccessComponent
        Dim prm As System.Data.SqlClient.SqlParameterCollection = dac.ParameterCollection
        With prm
            Dim strFilter As String = String.Empty

            'Term Constraints
            .Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.All
            .Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            .Add("@UserID", SqlDbType.Int).Value = Common.Globals.Variables.TELLERAUser.ID
            .Add("@ConstraintType", SqlDbType.Int).Value = Common.Constants.ReportConstraintType.Term
            Me.dvwTerms = dac.Retrieve("tellera_RPT_Constraints", " Description", prm)

            'Unit Constraints
            .Clear()
            .Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.All
            .Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            .Add("@UserID", SqlDbType.Int).Value = Common.Globals.Variables.TELLERAUser.ID
            .Add("@ConstraintType", SqlDbType.Int).Value = Common.Constants.ReportConstraintType.Unit
            Me.dvwUnits = dac.Retrieve("tellera_RPT_Constraints", " Description", prm)

            'Course Type Constraints
            .Clear()
            .Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.All
            .Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            .Add("@UserID", SqlDbType.Int).Value = Common.Globals.Variables.TELLERAUser.ID
            .Add("@ConstraintType", SqlDbType.Int).Value = Common.Constants.ReportConstraintType.CourseType
            Me.dvwCourseTypes = dac.Retrieve("tellera_RPT_Constraints", " Description", prm)

            'Campus Building Constraints
            .Clear()
            .Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.All
            .Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            .Add("@UserID", SqlDbType.Int).Value = Common.Globals.Variables.TELLERAUser.ID
            .Add("@ConstraintType", SqlDbType.Int).Value = Common.Constants.ReportConstraintType.[CourseBuilding]
            Me.dvwBuildings = dac.Retrieve("tellera_RPT_Constraints", " Description", prm)

            'Campus Room Type Constraints
            .Clear()
            .Add("@EditType", SqlDbType.Int).Value = Common.Constants.EditType.All
            .Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            .Add("@UserID", SqlDbType.Int).Value = Common.Globals.Variables.TELLERAUser.ID
            .Add("@ConstraintType", SqlDbType.Int).Value = Common.Constants.ReportConstraintType.[CourseRoomType]
            Me.dvwRoomTypes = dac.Retrieve("tellera_RPT_Constraints", " Description", prm)

        End With
        dac.Dispose()
        prm = Nothing

    End Sub

    ''' <summary>
    ''' Saves the base settings, then saves each constraint list for setups that are unmemorized,
    ''' new, or memorized and being edited.
    ''' </summary>
    Public Overrides Sub SaveSettings()
        ' Read before the base save runs, so the checks below see the state as it was when saving
        ' began.
        Dim blnIsNew As Boolean = Me.IsNew
        Dim blnEditMemorized As Boolean = Me.EditMemorized
        MyBase.SaveSettings()

        If Not Memorized OrElse blnIsNew OrElse blnEditMemorized Then
            Dim strFilter As String
            ' A new setup saves only checked rows, while an existing one saves only rows whose
            ' Selected value differs from OriginalValue.
            If blnIsNew Then
                strFilter = "Selected <> 0"
            Else
                strFilter = "OriginalValue <> Selected"
            End If

            'If settings is not memorized, parameter sets are done in report setups
            'Therefore, save them here
            MyBase.SaveSettings(Me.dvwTerms, Common.Constants.ReportConstraintType.Term, strFilter)
            MyBase.SaveSettings(Me.dvwCourseTypes, Common.Constants.ReportConstraintType.CourseType, strFilter)

            ' Units, buildings and room types are saved in two passes: first every unchecked row,
            ' then checked rows from the current domain. With DomainID 3, a checked unit with
            ' DomainID 5 matches neither filter and is not passed to the save.
            strFilter = "Selected = 0"
            MyBase.SaveSettings(Me.dvwUnits, Common.Constants.ReportConstraintType.Unit, strFilter)
            MyBase.SaveSettings(Me.dvwBuildings, Common.Constants.ReportConstraintType.[CourseBuilding], strFilter)
            MyBase.SaveSettings(Me.dvwRoomTypes, Common.Constants.ReportConstraintType.[CourseRoomType], strFilter)

            strFilter = "Selected <> 0 AND DomainID = " & Me.DomainID
            MyBase.SaveSettings(Me.dvwUnits, Common.Constants.ReportConstraintType.Unit, strFilter)
            MyBase.SaveSettings(Me.dvwBuildings, Common.Constants.ReportConstraintType.[CourseBuilding], strFilter)
            MyBase.SaveSettings(Me.dvwRoomTypes, Common.Constants.ReportConstraintType.[CourseRoomType], strFilter)

        End If

    End Sub

    ''' <summary>
    ''' Runs tellera_CAM_CleanReportSetup for this setup and domain, and is skipped when DomainID is
    ''' 0.
    ''' </summary>
    Private Sub CleanupReportSetup()
        If Me.DomainID = 0 Then Exit Sub

        Dim dac As New Common.DataAccessComponent
        Dim prm As System.Data.SqlClient.SqlParameterCollection = dac.ParameterCollection
        With prm
            .Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            .Add("@DomainID", SqlDbType.Int).Value = Me.DomainID
            dac.Execute("tellera_CAM_CleanReportSetup", prm)
        End With
        dac.Dispose()
        prm = Nothing
    End Sub

End Class
