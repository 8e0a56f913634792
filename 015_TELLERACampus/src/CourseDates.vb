' Holds one course-dates record (dates, meeting days and times, room, final exam settings, and
' building, room, room type and feature preferences) and moves it to and from the database. Load
' fills a private structure and several backing fields from two result sets. It also works out the
' enrollment used for preferences, fetches the cross-listed and same-room lists, and builds a
' Setting/Value table describing the final exam. Save runs Validated first, then sends the record
' with two XML documents built by GetPreferences and GetCrossListDates, and throws when the stored
' procedure reports no success. Delete removes a record by id after an optional confirmation.
' TimeBlockViolation is consulted from Validated to ask the database whether the day/time pattern
' breaks the term's time blocks.
Imports TELLERA.Common.Globals.Functions
Imports Constants = TELLERA.Common.Constants
Imports Globals = TELLERA.Common.Globals
Imports Functions = TELLERA.Common.Globals.Functions
Imports TELLERA.Reservations

Public Class CourseDates
    Inherits TELLERA.Common.BaseObjects.TELLERAObject

    ''' <summary>
    ''' Value-type container for most of the record's state; the class keeps one instance and the
    ''' properties read or write its fields in place. Throughout the class a Date equal to Nothing
    ''' means unset, and GetPreferences treats an integer id of 0 as no preference.
    ''' </summary>
    Private Structure stcCourseDates
        Dim CourseID As Integer
        Dim StartDate As Date
        Dim EndDate As Date
        Dim StartTime As Date
        Dim EndTime As Date
        Dim BuildingID As Integer
        Dim RoomID As Integer
        Dim Sunday As Boolean
        Dim Monday As Boolean
        Dim Tuesday As Boolean
        Dim Wednesday As Boolean
        Dim Thursday As Boolean
        Dim Friday As Boolean
        Dim Saturday As Boolean
        ''' <summary>
        ''' A Deleted state switches off the date and time checks in Validated.
        ''' </summary>
        Dim RecordState As Constants.CampusRecordState
        Dim RoomNotRequired As Boolean
        ''' <summary>
        ''' Seat fill ratio, 1 from the constructor; Save sends it as Money.
        ''' </summary>
        Dim LoadFactor As Single
        Dim Notes As String
        Dim CourseTypeID As Integer
        Dim FinalExamNotRequired As Boolean
        ''' <summary>
        ''' Shown by Load as a whole percentage, so 0.75 appears as 75 percent under the p0 format.
        ''' </summary>
        Dim FinalExamLoadFactor As Single
        ''' <summary>
        ''' Starts at -1 from the constructor until Load reads the stored value; Save sends whatever
        ''' it holds.
        ''' </summary>
        Dim FinalExamRoomID As Integer
        Dim FinalExamBuildingID As Integer
        ''' <summary>
        ''' Display text only; Load falls back to (no preference) for a null column, the same text
        ''' the constructor sets.
        ''' </summary>
        Dim FinalExamRoom As String
        Dim SpecialExam As Boolean
        Dim SpecialExamDate As Date
        Dim SpecialExamStartTime As Date
        Dim SpecialExamEndTime As Date
        Dim OriginalRoom As String
        Dim Room As String
        ''' <summary>
        ''' Raw preference rows from the second result set; Load derives the preferred ids and
        ''' Features from them, but Save rebuilds preferences from those fields, not from this view.
        ''' </summary>
        Dim Preferences As DataView
        ''' <summary>
        ''' Two-column Setting/Value table built at the end of Load for display.
        ''' </summary>
        Dim FinalExamSettings As DataView
        Dim PreferredBuildingID As Integer
        Dim PreferredBuildingViewType As Constants.BuildingViewType
        Dim BuildingRequired As Boolean
        Dim PreferredRoomID As Integer
        Dim RoomRequired As Boolean
        Dim PreferredRoomTypeID As Integer
        Dim RoomTypeRequired As Boolean
        ''' <summary>
        ''' Starts as an empty list in the constructor. Load replaces it with a new list before
        ''' adding the loaded features, so a second Load does not add them again.
        ''' </summary>
        Dim Features As List(Of CourseFeature)
        ''' <summary>
        ''' Term bounds read by Load and used only by Validated for warnings; an unset bound skips
        ''' the check that needs it.
        ''' </summary>
        Dim TermStartDate As Date
        Dim TermEndDate As Date
        ''' <summary>
        ''' This and DomainRoomAccess are read-only outside the class and set only by Load.
        ''' </summary>
        Dim UnitRoomAccess As Boolean
        Dim DomainRoomAccess As Boolean
        ''' <summary>
        ''' One of the three counts Load chooses between when it sets PreferencesEnrollment.
        ''' </summary>
        Dim EstimatedEnrollment As Integer
        Dim ActualEnrollment As Integer
        Dim OriginalBuildingID As Integer
        Dim OriginalRoomID As Integer
        ''' <summary>
        ''' When True, GetCrossListDates sends an empty list whatever rows are selected.
        ''' </summary>
        Dim IgnoreCrossListingMatch As Boolean
        Dim FinalExamNotes As String
        Dim FinalExamRequireCurrentRoom As Boolean
        Dim PerfectCrossListing As Boolean
        ''' <summary>
        ''' Filled by Load; GetCrossListDates puts a RowFilter on this view that stays in place
        ''' after Save.
        ''' </summary>
        Dim CrossListDates As DataView
    End Structure

    ''' <summary>
    ''' The single record instance; because it is a structure held in a field, the setters change it
    ''' directly rather than a copy.
    ''' </summary>
    Private stcCurrentCourseDates As New stcCourseDates
    ''' <summary>
    ''' Load, Save and Delete each create a fresh component here and dispose it before returning
    ''' normally. TimeBlockViolation uses its own local one, so calling it from Validated during
    ''' Save does not replace the one Save is using.
    ''' </summary>
    Private dac As TELLERA.Common.DataAccessComponent
    ''' <summary>
    ''' Set by callers; when True, Validated also runs the time block check for users without the
    ''' schedule-parameter right.
    ''' </summary>
    Private blnDefineEditCourses As Boolean
    ''' <summary>
    ''' Only stored and returned in this class.
    ''' </summary>
    Private blnSetCoursePreferences As Boolean
    ''' <summary>
    ''' Only stored and returned in this class.
    ''' </summary>
    Private intDomainID As Integer

    Public Property CourseID() As Integer
        Get
            Return stcCurrentCourseDates.CourseID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentCourseDates.CourseID = Value
        End Set
    End Property

    Public Property StartDate() As Date
        Get
            Return stcCurrentCourseDates.StartDate
        End Get
        Set(ByVal Value As Date)
            stcCurrentCourseDates.StartDate = Value
        End Set
    End Property

    Public Property EndDate() As Date
        Get
            Return stcCurrentCourseDates.EndDate
        End Get
        Set(ByVal Value As Date)
            stcCurrentCourseDates.EndDate = Value
        End Set
    End Property

    Public Property StartTime() As Date
        Get
            Return stcCurrentCourseDates.StartTime
        End Get
        Set(ByVal Value As Date)
            stcCurrentCourseDates.StartTime = Value
        End Set
    End Property

    Public Property EndTime() As Date
        Get
            Return stcCurrentCourseDates.EndTime
        End Get
        Set(ByVal Value As Date)
            stcCurrentCourseDates.EndTime = Value
        End Set
    End Property

    ''' <summary>
    ''' Kept outside the structure and not read or written by Load, Save or Validated; it holds
    ''' whatever a caller sets.
    ''' </summary>
    Private _StartEndTimeAreNull As Boolean
    Public Property StartEndTimeAreNull() As Boolean
        Get
            Return _StartEndTimeAreNull
        End Get
        Set(ByVal Value As Boolean)
            _StartEndTimeAreNull = Value
        End Set
    End Property

    Public Property BuildingID() As Integer
        Get
            Return stcCurrentCourseDates.BuildingID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentCourseDates.BuildingID = Value
        End Set
    End Property

    Public Property RoomID() As Integer
        Get
            Return stcCurrentCourseDates.RoomID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentCourseDates.RoomID = Value
        End Set
    End Property

    Public Property Sunday() As Boolean
        Get
            Return stcCurrentCourseDates.Sunday
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentCourseDates.Sunday = Value
        End Set
    End Property

    Public Property Monday() As Boolean
        Get
            Return stcCurrentCourseDates.Monday
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentCourseDates.Monday = Value
        End Set
    End Property

    Public Property Tuesday() As Boolean
        Get
            Return stcCurrentCourseDates.Tuesday
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentCourseDates.Tuesday = Value
        End Set
    End Property

    Public Property Wednesday() As Boolean
        Get
            Return stcCurrentCourseDates.Wednesday
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentCourseDates.Wednesday = Value
        End Set
    End Property

    Public Property Thursday() As Boolean
        Get
            Return stcCurrentCourseDates.Thursday
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentCourseDates.Thursday = Value
        End Set
    End Property

    Public Property Friday() As Boolean
        Get
            Return stcCurrentCourseDates.Friday
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentCourseDates.Friday = Value
        End Set
    End Property

    Public Property Saturday() As Boolean
        Get
            Return stcCurrentCourseDates.Saturday
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentCourseDates.Saturday = Value
        End Set
    End Property

    ''' <summary>
    ''' Load overwrites the Active default from the constructor; Validated skips its date and time
    ''' checks for Deleted.
    ''' </summary>
    Public Property RecordState() As Constants.CampusRecordState
        Get
            Return stcCurrentCourseDates.RecordState
        End Get
        Set(ByVal Value As Constants.CampusRecordState)
            stcCurrentCourseDates.RecordState = Value
        End Set
    End Property

    Public Property RoomNotRequired() As Boolean
        Get
            Return stcCurrentCourseDates.RoomNotRequired
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentCourseDates.RoomNotRequired = Value
        End Set
    End Property

    Public Property LoadFactor() As Single
        Get
            Return stcCurrentCourseDates.LoadFactor
        End Get
        Set(ByVal Value As Single)
            stcCurrentCourseDates.LoadFactor = Value
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return stcCurrentCourseDates.Notes
        End Get
        Set(ByVal Value As String)
            stcCurrentCourseDates.Notes = Value
        End Set
    End Property

    Public Property CourseTypeID() As Integer
        Get
            Return stcCurrentCourseDates.CourseTypeID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentCourseDates.CourseTypeID = Value
        End Set
    End Property

    ''' <summary>
    ''' Shown inverted: Load lists Final Exam Required as Yes when this is False.
    ''' </summary>
    Public Property FinalExamNotRequired() As Boolean
        Get
            Return stcCurrentCourseDates.FinalExamNotRequired
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentCourseDates.FinalExamNotRequired = Value
        End Set
    End Property

    Public Property FinalExamLoadFactor() As Single
        Get
            Return stcCurrentCourseDates.FinalExamLoadFactor
        End Get
        Set(ByVal Value As Single)
            stcCurrentCourseDates.FinalExamLoadFactor = Value
        End Set
    End Property

    Public Property FinalExamRoomID() As Integer
        Get
            Return stcCurrentCourseDates.FinalExamRoomID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentCourseDates.FinalExamRoomID = Value
        End Set
    End Property

    ''' <summary>
    ''' Gates the three special exam values: Save sends them, Load displays them and Validated
    ''' checks them only when this is True.
    ''' </summary>
    Public Property SpecialExam() As Boolean
        Get
            Return stcCurrentCourseDates.SpecialExam
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentCourseDates.SpecialExam = Value
        End Set
    End Property

    Public Property SpecialExamDate() As Date
        Get
            Return stcCurrentCourseDates.SpecialExamDate
        End Get
        Set(ByVal Value As Date)
            stcCurrentCourseDates.SpecialExamDate = Value
        End Set
    End Property

    Public Property SpecialExamStartTime() As Date
        Get
            Return stcCurrentCourseDates.SpecialExamStartTime
        End Get
        Set(ByVal Value As Date)
            stcCurrentCourseDates.SpecialExamStartTime = Value
        End Set
    End Property

    Public Property SpecialExamEndTime() As Date
        Get
            Return stcCurrentCourseDates.SpecialExamEndTime
        End Get
        Set(ByVal Value As Date)
            stcCurrentCourseDates.SpecialExamEndTime = Value
        End Set
    End Property

    ''' <summary>
    ''' Read-only; set only from the loaded row.
    ''' </summary>
    Public ReadOnly Property FinalExamBuildingID() As Integer
        Get
            Return stcCurrentCourseDates.FinalExamBuildingID
        End Get
    End Property

    Public ReadOnly Property FinalExamRoom() As String
        Get
            Return stcCurrentCourseDates.FinalExamRoom
        End Get
    End Property

    ''' <summary>
    ''' Returns the view itself; edits made through it do not change what Save writes, which comes
    ''' from the preference fields.
    ''' </summary>
    Public ReadOnly Property Preferences() As DataView
        Get
            Return stcCurrentCourseDates.Preferences
        End Get
    End Property

    Public ReadOnly Property FinalExamSettings() As DataView
        Get
            Return stcCurrentCourseDates.FinalExamSettings
        End Get
    End Property

    Public Property OriginalRoom() As String
        Get
            Return stcCurrentCourseDates.OriginalRoom
        End Get
        Set(ByVal Value As String)
            stcCurrentCourseDates.OriginalRoom = Value
        End Set
    End Property

    ''' <summary>
    ''' Load substitutes (unassigned) for a null room; Save does not send this text, only RoomID.
    ''' </summary>
    Public Property Room() As String
        Get
            Return stcCurrentCourseDates.Room
        End Get
        Set(ByVal Value As String)
            stcCurrentCourseDates.Room = Value
        End Set
    End Property

    ''' <summary>
    ''' GetPreferences writes this as a preference row only when it is non-zero.
    ''' </summary>
    Public Property PreferredBuildingID() As Integer
        Get
            Return stcCurrentCourseDates.PreferredBuildingID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentCourseDates.PreferredBuildingID = Value
        End Set
    End Property

    Public Property PreferredBuildingViewType() As Constants.BuildingViewType
        Get
            Return stcCurrentCourseDates.PreferredBuildingViewType
        End Get
        Set(ByVal Value As Constants.BuildingViewType)
            stcCurrentCourseDates.PreferredBuildingViewType = Value
        End Set
    End Property

    Public Property BuildingRequired() As Boolean
        Get
            Return stcCurrentCourseDates.BuildingRequired
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentCourseDates.BuildingRequired = Value
        End Set
    End Property

    Public Property PreferredRoomID() As Integer
        Get
            Return stcCurrentCourseDates.PreferredRoomID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentCourseDates.PreferredRoomID = Value
        End Set
    End Property

    ''' <summary>
    ''' The second and third room choices live outside the structure; Validated rejects any repeat
    ''' among the non-zero room choices.
    ''' </summary>
    Private _PreferredRoomID2 As Integer
    Public Property PreferredRoomID2() As Integer
        Get
            Return _PreferredRoomID2
        End Get
        Set(ByVal Value As Integer)
            _PreferredRoomID2 = Value
        End Set
    End Property

    Private _PreferredRoomID3 As Integer
    Public Property PreferredRoomID3() As Integer
        Get
            Return _PreferredRoomID3
        End Get
        Set(ByVal Value As Integer)
            _PreferredRoomID3 = Value
        End Set
    End Property

    Public Property RoomRequired() As Boolean
        Get
            Return stcCurrentCourseDates.RoomRequired
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentCourseDates.RoomRequired = Value
        End Set
    End Property

    Public Property PreferredRoomTypeID() As Integer
        Get
            Return stcCurrentCourseDates.PreferredRoomTypeID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentCourseDates.PreferredRoomTypeID = Value
        End Set
    End Property

    Public Property RoomTypeRequired() As Boolean
        Get
            Return stcCurrentCourseDates.RoomTypeRequired
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentCourseDates.RoomTypeRequired = Value
        End Set
    End Property

    ''' <summary>
    ''' GetPreferences iterates this list, so it must not be set to Nothing before Save.
    ''' </summary>
    Public Property Features() As List(Of CourseFeature)
        Get
            Return stcCurrentCourseDates.Features
        End Get
        Set(ByVal Value As List(Of CourseFeature))
            stcCurrentCourseDates.Features = Value
        End Set
    End Property

    Public Property DefineEditCourses() As Boolean
        Get
            Return blnDefineEditCourses
        End Get
        Set(ByVal Value As Boolean)
            blnDefineEditCourses = Value
        End Set
    End Property

    Public Property SetCoursePreferences() As Boolean
        Get
            Return blnSetCoursePreferences
        End Get
        Set(ByVal Value As Boolean)
            blnSetCoursePreferences = Value
        End Set
    End Property

    Public ReadOnly Property UnitRoomAccess() As Boolean
        Get
            Return stcCurrentCourseDates.UnitRoomAccess
        End Get
    End Property

    Public ReadOnly Property DomainRoomAccess() As Boolean
        Get
            Return stcCurrentCourseDates.DomainRoomAccess
        End Get
    End Property

    Public ReadOnly Property CrossListDates() As DataView
        Get
            Return stcCurrentCourseDates.CrossListDates
        End Get
    End Property

    Public ReadOnly Property EstimatedEnrollment() As Integer
        Get
            Return stcCurrentCourseDates.EstimatedEnrollment
        End Get
    End Property

    Public ReadOnly Property ActualEnrollment() As Integer
        Get
            Return stcCurrentCourseDates.ActualEnrollment
        End Get
    End Property

    Public Property DomainID() As Integer
        Get
            Return intDomainID
        End Get
        Set(ByVal Value As Integer)
            intDomainID = Value
        End Set
    End Property

    Public Property OriginalBuildingID() As Integer
        Get
            Return stcCurrentCourseDates.OriginalBuildingID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentCourseDates.OriginalBuildingID = Value
        End Set
    End Property

    Public Property OriginalRoomID() As Integer
        Get
            Return stcCurrentCourseDates.OriginalRoomID
        End Get
        Set(ByVal Value As Integer)
            stcCurrentCourseDates.OriginalRoomID = Value
        End Set
    End Property

    Public Property IgnoreCrossListingMatch() As Boolean
        Get
            Return stcCurrentCourseDates.IgnoreCrossListingMatch
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentCourseDates.IgnoreCrossListingMatch = Value
        End Set
    End Property

    Public Property FinalExamNotes() As String
        Get
            Return stcCurrentCourseDates.FinalExamNotes
        End Get
        Set(ByVal Value As String)
            stcCurrentCourseDates.FinalExamNotes = Value
        End Set
    End Property

    Public Property FinalExamRequireCurrentRoom() As Boolean
        Get
            Return stcCurrentCourseDates.FinalExamRequireCurrentRoom
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentCourseDates.FinalExamRequireCurrentRoom = Value
        End Set
    End Property

    Public ReadOnly Property PerfectCrossListing() As Boolean
        Get
            Return stcCurrentCourseDates.PerfectCrossListing
        End Get
    End Property

    Private _CommonExamRoom As Boolean
    Public Property CommonExamRoom() As Boolean
        Get
            Return _CommonExamRoom
        End Get
        Set(ByVal Value As Boolean)
            _CommonExamRoom = Value
        End Set
    End Property

    Private _CommonExamRoomDifferentPattern As Boolean
    Public Property CommonExamRoomDifferentPattern() As Boolean
        Get
            Return _CommonExamRoomDifferentPattern
        End Get
        Set(ByVal Value As Boolean)
            _CommonExamRoomDifferentPattern = Value
        End Set
    End Property

    Private _IgnoreExcludedDates As Boolean
    Public Property IgnoreExcludedDates() As Boolean
        Get
            Return _IgnoreExcludedDates
        End Get
        Set(ByVal Value As Boolean)
            _IgnoreExcludedDates = Value
        End Set
    End Property

    Private _SameRoom As Boolean
    Public Property SameRoom() As Boolean
        Get
            Return _SameRoom
        End Get
        Set(ByVal Value As Boolean)
            _SameRoom = Value
        End Set
    End Property

    Private _SameRoomID As Integer
    Public Property SameRoomID() As Integer
        Get
            Return _SameRoomID
        End Get
        Set(ByVal Value As Integer)
            _SameRoomID = Value
        End Set
    End Property

    Private _SameRoomBuildingID As Integer
    Public Property SameRoomBuildingID() As Integer
        Get
            Return _SameRoomBuildingID
        End Get
        Set(ByVal Value As Integer)
            _SameRoomBuildingID = Value
        End Set
    End Property

    Private _SameRoomDescription As String
    Public Property SameRoomDescription() As String
        Get
            Return _SameRoomDescription
        End Get
        Set(ByVal Value As String)
            _SameRoomDescription = Value
        End Set
    End Property

    Private _DomainTermID As Integer
    Public Property DomainTermID() As Integer
        Get
            Return _DomainTermID
        End Get
        Set(ByVal Value As Integer)
            _DomainTermID = Value
        End Set
    End Property

    Private _PublishInSISRoom As Boolean
    Public Property PublishInSISRoom() As Boolean
        Get
            Return _PublishInSISRoom
        End Get
        Set(ByVal Value As Boolean)
            _PublishInSISRoom = Value
        End Set
    End Property

    ''' <summary>
    ''' When greater than zero it takes precedence over both other counts in Load.
    ''' </summary>
    Private _AccumulatedEnrollment As Integer
    Public Property AccumulatedEnrollment() As Integer
        Get
            Return _AccumulatedEnrollment
        End Get
        Set(ByVal Value As Integer)
            _AccumulatedEnrollment = Value
        End Set
    End Property

    Private _UseActualCount As Boolean
    Public Property UseActualCount() As Boolean
        Get
            Return _UseActualCount
        End Get
        Set(ByVal Value As Boolean)
            _UseActualCount = Value
        End Set
    End Property

    ''' <summary>
    ''' Set once by Load; nothing in this class recomputes it when its inputs change afterwards.
    ''' </summary>
    Private _PreferencesEnrollment As Integer
    Public Property PreferencesEnrollment() As Integer
        Get
            Return _PreferencesEnrollment
        End Get
        Set(ByVal Value As Integer)
            _PreferencesEnrollment = Value
        End Set
    End Property

    ''' <summary>
    ''' Filled by Load with the same-room list for this record's id; Save does not send it.
    ''' </summary>
    Private _CourseDatesSameRoom As DataView
    Public Property CourseDatesSameRoom() As DataView
        Get
            Return _CourseDatesSameRoom
        End Get
        Set(ByVal Value As DataView)
            _CourseDatesSameRoom = Value
        End Set
    End Property

    ''' <summary>
    ''' Loaded only; Save sends neither this nor IsParent.
    ''' </summary>
    Private _CrossListParentID As Integer
    Public Property CrossListParentID() As Integer
        Get
            Return _CrossListParentID
        End Get
        Set(ByVal Value As Integer)
            _CrossListParentID = Value
        End Set
    End Property

    Private _IsParent As Boolean
    Public Property IsParent() As Boolean
        Get
            Return _IsParent
        End Get
        Set(ByVal Value As Boolean)
            _IsParent = Value
        End Set
    End Property

    ''' <summary>
    ''' The second and third building choices carry a view type but no required flag; GetPreferences
    ''' always writes them with Required 0.
    ''' </summary>
    Private _PreferredSecondBuildingID As Integer
    Public Property PreferredSecondBuildingID() As Integer
        Get
            Return _PreferredSecondBuildingID
        End Get
        Set(ByVal Value As Integer)
            _PreferredSecondBuildingID = Value
        End Set
    End Property

    Private _PreferredSecondBuildingViewType As Constants.BuildingViewType
    Public Property PreferredSecondBuildingViewType() As Constants.BuildingViewType
        Get
            Return _PreferredSecondBuildingViewType
        End Get
        Set(ByVal Value As Constants.BuildingViewType)
            _PreferredSecondBuildingViewType = Value
        End Set
    End Property

    Private _PreferredThirdBuildingID As Integer
    Public Property PreferredThirdBuildingID() As Integer
        Get
            Return _PreferredThirdBuildingID
        End Get
        Set(ByVal Value As Integer)
            _PreferredThirdBuildingID = Value
        End Set
    End Property

    Private _PreferredThirdBuildingViewType As Constants.BuildingViewType
    Public Property PreferredThirdBuildingViewType() As Constants.BuildingViewType
        Get
            Return _PreferredThirdBuildingViewType
        End Get
        Set(ByVal Value As Constants.BuildingViewType)
            _PreferredThirdBuildingViewType = Value
        End Set
    End Property


    ''' <summary>
    ''' Sets the non-zero starting values a new record is saved with: load factors of 1, Active
    ''' state, and -1 room ids with (no preference) text. It also creates an empty feature list and
    ''' cross-list view, so GetPreferences and GetCrossListDates have something to iterate before
    ''' any Load.
    ''' </summary>
    Public Sub New()
        MyBase.New("Course Dates", "tellera_CAM_CourseDates_Edit")
        stcCurrentCourseDates.LoadFactor = 1
        stcCurrentCourseDates.FinalExamLoadFactor = 1
        stcCurrentCourseDates.RecordState = Constants.CampusRecordState.Active
        stcCurrentCourseDates.FinalExamRoomID = -1
        SameRoomID = -1
        SameRoomBuildingID = -1
        SameRoomDescription = "(no preference)"
        stcCurrentCourseDates.FinalExamRoom = "(no preference)"
        stcCurrentCourseDates.Features = New List(Of CourseFeature)
        stcCurrentCourseDates.CrossListDates = New DataView
    End Sub

    ''' <summary>
    ''' Loads with scenario 0, treating the id as the course-dates id.
    ''' </summary>
    Public Overrides Sub Load(ByVal intID As Integer)
        Load(intID, 0)
    End Sub

    ''' <summary>
    ''' Needs a current user, whose id and date formats are read. The steps run in order: the schema
    ''' read fills Columns for Validated; the dataset read supplies the record (table 0) and its
    ''' preferences (table 1); then the parameter collection is cleared and reused for the two list
    ''' calls keyed on the loaded ID.
    ''' </summary>
    Public Overloads Sub Load(ByVal intCampusCourseID As Integer, ByVal intScenarioID As Integer)
        dac = New TELLERA.Common.DataAccessComponent
        Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        With prmParams
            .Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Load
            .Add("@ID", SqlDbType.Int).Value = intCampusCourseID
            .Add("@UserID", SqlDbType.Int).Value = Globals.Variables.TELLERAUser.ID
            .Add("@SelectedScenarioID", SqlDbType.Int).Value = intScenarioID
            ' The reader is opened alongside the schema call and closed unread; the record itself
            ' comes from RetrieveDataset below, which runs the same procedure with the same
            ' parameters.
            Dim dtr As DataTableReader = dac.ExecuteReader(StoredProcedure, prmParams)
            ' Columns drives the per-column checks in Validated, including the AllowDBNull and
            ' ColumnSize values used for the string fields.
            Columns = dac.GetSchemaTable(StoredProcedure, prmParams)
            dtr.Close()
            Dim dst As DataSet = dac.RetrieveDataset(StoredProcedure, prmParams)
            ' The loop below reads PreferenceType, PreferenceValue, PreferenceRequired and
            ' BuildingViewType from this table.
            Dim dvwPreferences As New DataView(dst.Tables(1))

            ' Get main dataset.
            If dst.Tables(0).Rows.Count = 1 Then
                ' Any row count other than one leaves every field at its previous value without
                ' raising an error here; the later steps still run, using the old ID.
                With dst.Tables(0).Rows(0)
                    ID = .Item("ID")
                    DomainTermID = .Item("DomainTermID")
                    stcCurrentCourseDates.CourseID = .Item("CourseID")
                    ' Nullable columns go through Nz with a fallback; Date fields get Nothing,
                    ' which the rest of the class tests as unset.
                    stcCurrentCourseDates.StartDate = Functions.Nz(.Item("StartDate"), Nothing)
                    stcCurrentCourseDates.EndDate = Functions.Nz(.Item("EndDate"), Nothing)
                    stcCurrentCourseDates.StartTime = Functions.Nz(.Item("StartTime"), Nothing)
                    stcCurrentCourseDates.EndTime = Functions.Nz(.Item("EndTime"), Nothing)
                    ' Non-nullable columns are converted implicitly, so a DBNull in any of them
                    ' would throw at the conversion.
                    stcCurrentCourseDates.Sunday = .Item("Sunday")
                    stcCurrentCourseDates.Monday = .Item("Monday")
                    stcCurrentCourseDates.Tuesday = .Item("Tuesday")
                    stcCurrentCourseDates.Wednesday = .Item("Wednesday")
                    stcCurrentCourseDates.Thursday = .Item("Thursday")
                    stcCurrentCourseDates.Friday = .Item("Friday")
                    stcCurrentCourseDates.Saturday = .Item("Saturday")
                    stcCurrentCourseDates.RecordState = .Item("RecordState")
                    stcCurrentCourseDates.RoomNotRequired = .Item("RoomNotRequired")
                    stcCurrentCourseDates.LoadFactor = .Item("LoadFactor")
                    stcCurrentCourseDates.Notes = Nz(.Item("Notes"), String.Empty)
                    stcCurrentCourseDates.CourseTypeID = .Item("CourseTypeID")
                    stcCurrentCourseDates.FinalExamNotRequired = .Item("FinalExamNotRequired")
                    stcCurrentCourseDates.FinalExamLoadFactor = .Item("FinalExamLoadFactor")
                    stcCurrentCourseDates.FinalExamRoomID = .Item("FinalExamRoomID")
                    stcCurrentCourseDates.FinalExamBuildingID = .Item("FinalExamBuildingID")
                    stcCurrentCourseDates.FinalExamRoom = Nz(.Item("FinalExamRoom"), "(no preference)")
                    stcCurrentCourseDates.SpecialExam = .Item("SpecialExam")
                    stcCurrentCourseDates.SpecialExamDate = Nz(.Item("SpecialExamDate"), Nothing)
                    stcCurrentCourseDates.SpecialExamStartTime = Nz(.Item("SpecialExamStartTime"), Nothing)
                    stcCurrentCourseDates.SpecialExamEndTime = Nz(.Item("SpecialExamEndTime"), Nothing)
                    stcCurrentCourseDates.OriginalRoom = Nz(.Item("OriginalRoom"), String.Empty)
                    stcCurrentCourseDates.Room = Nz(.Item("Room"), "(unassigned)")
                    ' Audit dates are stored as text in the user's short date-time format, not as
                    ' Date values.
                    DateAdded = Format(.Item("DateAdded"), Globals.Variables.TELLERAUser.FormatDateTimeShort)
                    AddedBy = .Item("AddedBy")
                    DateChanged = Format(.Item("DateChanged"), Globals.Variables.TELLERAUser.FormatDateTimeShort)
                    ChangedBy = .Item("ChangedBy")
                    ChangeCounter = .Item("ChangeCounter")
                    stcCurrentCourseDates.TermStartDate = Nz(.Item("TermStartDate"), Nothing)
                    stcCurrentCourseDates.TermEndDate = Nz(.Item("TermEndDate"), Nothing)
                    stcCurrentCourseDates.UnitRoomAccess = .Item("UnitRoomAccess")
                    stcCurrentCourseDates.DomainRoomAccess = .Item("DomainRoomAccess")
                    stcCurrentCourseDates.EstimatedEnrollment = .Item("EstimatedEnrollment")
                    stcCurrentCourseDates.ActualEnrollment = .Item("ActualEnrollment")
                    stcCurrentCourseDates.OriginalBuildingID = .Item("OriginalBuildingID")
                    stcCurrentCourseDates.OriginalRoomID = .Item("OriginalRoomID")
                    stcCurrentCourseDates.BuildingID = .Item("BuildingID")
                    stcCurrentCourseDates.RoomID = .Item("RoomID")
                    stcCurrentCourseDates.IgnoreCrossListingMatch = .Item("IgnoreCrossListingMatch")
                    stcCurrentCourseDates.FinalExamNotes = Nz(.Item("FinalExamNotes"), String.Empty)
                    stcCurrentCourseDates.FinalExamRequireCurrentRoom = .Item("FinalExamRequireCurrentRoom")
                    stcCurrentCourseDates.PerfectCrossListing = .Item("PerfectCrossListing")
                    CommonExamRoom = .Item("CommonExamRoom")
                    CommonExamRoomDifferentPattern = .Item("CommonExamRoomDifferentPattern")
                    IgnoreExcludedDates = .Item("IgnoreExcludedDates")
                    SameRoom = .Item("SameRoom")
                    ' These replace the constructor's -1 defaults with whatever the row holds.
                    SameRoomID = .Item("SameRoomID")
                    SameRoomBuildingID = .Item("SameRoomBuildingID")
                    SameRoomDescription = Nz(.Item("SameRoomDescription"), "(no preference)")
                    PublishInSISRoom = .Item("PublishInSISRoom")
                    AccumulatedEnrollment = .Item("AccumulatedEnrollment")
                    UseActualCount = .Item("UseActualCount")

                    'Crosslist info
                    CrossListParentID = .Item("CrossListParentID")
                    IsParent = .Item("IsParent")
                End With
            End If

            ' A positive accumulated count wins, then the actual count if UseActualCount is set,
            ' else the estimate. Example: accumulated 0, UseActualCount True, actual 42 and
            ' estimated 50 gives 42; accumulated 60 gives 60 whatever the flag says.
            If AccumulatedEnrollment > 0 Then
                PreferencesEnrollment = AccumulatedEnrollment
            ElseIf UseActualCount = True Then
                PreferencesEnrollment = ActualEnrollment
            Else
                PreferencesEnrollment = EstimatedEnrollment
            End If

            ' The raw view is kept even though the fields below are derived from it.
            stcCurrentCourseDates.Preferences = dvwPreferences

            ' Assign preference items.
            stcCurrentCourseDates.Features = New List(Of CourseFeature)
            ' For single-valued types a later row of the same type overwrites an earlier one; only
            ' features accumulate. Preference fields are not reset first, so a type missing from
            ' the loaded rows keeps its previous value.
            For Each objRow As DataRowView In dvwPreferences
                ' PreferenceType is cast to the enum, so a value that matches no case is skipped.
                Select Case CType(objRow.Item("PreferenceType"), Constants.CampusPreferenceType)
                    Case Constants.CampusPreferenceType.Building
                        stcCurrentCourseDates.PreferredBuildingID = objRow.Item("PreferenceValue")
                        stcCurrentCourseDates.PreferredBuildingViewType = objRow.Item("BuildingViewType")
                        stcCurrentCourseDates.BuildingRequired = objRow.Item("PreferenceRequired")

                    Case Constants.CampusPreferenceType.SecondBuilding
                        PreferredSecondBuildingID = objRow.Item("PreferenceValue")
                        PreferredSecondBuildingViewType = objRow.Item("BuildingViewType")
                        'Does not have Required value

                    Case Constants.CampusPreferenceType.ThirdBuilding
                        PreferredThirdBuildingID = objRow.Item("PreferenceValue")
                        PreferredThirdBuildingViewType = objRow.Item("BuildingViewType")
                        'Does not have Required value

                    Case Constants.CampusPreferenceType.Room
                        stcCurrentCourseDates.PreferredRoomID = objRow.Item("PreferenceValue")
                        stcCurrentCourseDates.RoomRequired = objRow.Item("PreferenceRequired")

                    Case Constants.CampusPreferenceType.SecondRoom
                        PreferredRoomID2 = objRow.Item("PreferenceValue")
                        ' No "required" column exists for these preference types

                    Case Constants.CampusPreferenceType.ThirdRoom
                        PreferredRoomID3 = objRow.Item("PreferenceValue")
                        ' No "required" column exists for these preference types

                    Case Constants.CampusPreferenceType.RoomType
                        stcCurrentCourseDates.PreferredRoomTypeID = objRow.Item("PreferenceValue")
                        stcCurrentCourseDates.RoomTypeRequired = objRow.Item("PreferenceRequired")

                    Case Constants.CampusPreferenceType.Feature
                        ' Each feature row becomes a CourseFeature holding its id and required
                        ' flag; GetPreferences turns them back into rows in list order.
                        stcCurrentCourseDates.Features.Add(New CourseFeature(objRow.Item("PreferenceValue"), objRow.Item("PreferenceRequired")))
                End Select
            Next

            ' Store cross-listing info.
            .Clear()
            ' Uses the ID taken from the loaded row; the load parameters were cleared just above,
            ' so only this one reaches the list procedures.
            .Add("@CourseDatesID", SqlDbType.Int).Value = ID
            stcCurrentCourseDates.CrossListDates = dac.Retrieve("tellera_CAM_List_CrossListDates", "Course, [Start Date], [Start Time], Location", prmParams)
            ' Both lists share one parameter collection holding only the course-dates id.
            CourseDatesSameRoom = dac.Retrieve("tellera_CAM_List_CourseDates_SameRoom", "Course, [Start Date], [Start Time], Location", prmParams)
        End With

        ' Disposed here because the exam table below needs no database access.
        dac.Dispose()
        dac = Nothing ' Prepare for garbage collection.

        ' Setup final exam settings for display on form.
        Dim dtb As DataTable = New DataTable("Data")
        ' Built only from the loaded fields, so it reflects the record as loaded and is not
        ' refreshed when properties change later.
        dtb.Columns.Add("Setting", Type.GetType("System.String"))
        dtb.Columns.Add("Value", Type.GetType("System.String"))
        ' Rows appear in this order; the Boolean overload writes Yes or No, so
        ' FinalExamNotRequired False shows Final Exam Required: Yes.
        AddFinalExamSetting(dtb, "Final Exam Required", Not stcCurrentCourseDates.FinalExamNotRequired)
        AddFinalExamSetting(dtb, "Special/Common Exam", stcCurrentCourseDates.SpecialExam)
        ' The date and time rows exist only for special exams; each uses the Date overload, which
        ' writes an empty value for an unset date.
        If stcCurrentCourseDates.SpecialExam Then
            AddFinalExamSetting(dtb, "Special/Common Exam Date", stcCurrentCourseDates.SpecialExamDate, Globals.Variables.TELLERAUser.FormatDateShortPlusDay)
            AddFinalExamSetting(dtb, "Special/Common Exam Start Time", stcCurrentCourseDates.SpecialExamStartTime, Globals.Variables.TELLERAUser.FormatTime)
            AddFinalExamSetting(dtb, "Special/Common Exam End Time", stcCurrentCourseDates.SpecialExamEndTime, Globals.Variables.TELLERAUser.FormatTime)
        End If
        ' The p0 format renders a ratio as a whole percentage in the current culture's style, so 1
        ' becomes 100 percent.
        AddFinalExamSetting(dtb, "Seat Fill Percentage", Format(stcCurrentCourseDates.FinalExamLoadFactor, "p0"))
        ' The label is built from the configured singular room title, so its text depends on
        ' settings.
        AddFinalExamSetting(dtb, Globals.Variables.TELLERASettings.RoomTitleSingular & " Required", stcCurrentCourseDates.FinalExamRoom)
        AddFinalExamSetting(dtb, "Require Current " & Globals.Variables.TELLERASettings.RoomTitleSingular, stcCurrentCourseDates.FinalExamRequireCurrentRoom)
        AddFinalExamSetting(dtb, "Notes", stcCurrentCourseDates.FinalExamNotes)
        ' Added last and only when set; there is no No row for this setting.
        If Me.CommonExamRoom Then
            AddFinalExamSetting(dtb, "Shares Common Exam " & Globals.Variables.TELLERASettings.RoomTitleSingular, "Yes")
        End If

        Dim dvwFinalExamSettings As New DataView(dtb)
        stcCurrentCourseDates.FinalExamSettings = dvwFinalExamSettings
    End Sub

    ''' <summary>
    ''' Date overload: an unset date gives an empty value, otherwise the date is formatted with the
    ''' given pattern and passed on to the String overload.
    ''' </summary>
    Private Sub AddFinalExamSetting(ByRef dtb As DataTable, ByVal strSetting As String, ByVal dteValue As Date, ByVal strFormat As String)
        If dteValue = Nothing Then
            AddFinalExamSetting(dtb, strSetting, String.Empty)
        Else
            AddFinalExamSetting(dtb, strSetting, Format(dteValue, strFormat))
        End If
    End Sub

    ''' <summary>
    ''' Boolean overload: True becomes Yes and False becomes No.
    ''' </summary>
    Private Sub AddFinalExamSetting(ByRef dtb As DataTable, ByVal strSetting As String, ByVal blnValue As Boolean)
        If blnValue Then
            AddFinalExamSetting(dtb, strSetting, "Yes")
        Else
            AddFinalExamSetting(dtb, strSetting, "No")
        End If
    End Sub

    ''' <summary>
    ''' Every overload ends here; the table must already have Setting and Value columns, as built in
    ''' Load.
    ''' </summary>
    Private Sub AddFinalExamSetting(ByRef dtb As DataTable, ByVal strSetting As String, ByVal strValue As String)
        Dim dtr As DataRow = dtb.NewRow
        dtr("Setting") = strSetting
        dtr("Value") = strValue
        dtb.Rows.Add(dtr)
    End Sub

    ''' <summary>
    ''' Returns True only after the stored procedure reports success, and throws when it reports
    ''' nothing saved. Returns False without calling the save procedure when Validated fails. The
    ''' component is created before validation, so both paths dispose it.
    ''' </summary>
    Public Overrides Function Save() As Boolean
        dac = New TELLERA.Common.DataAccessComponent
        Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        With prmParams
            If Me.Validated Then
                Dim intEditType As Integer
                ' A zero ID marks a record never saved, so this becomes an insert; after a
                ' successful insert ID holds the new id and the next Save becomes an edit.
                If ID = 0 Then
                    intEditType = Constants.EditType.Add
                Else
                    intEditType = Constants.EditType.Edit
                End If

                .Add("@EditType", SqlDbType.Int).Value = intEditType
                .Add("@ID", SqlDbType.Int).Value = ID
                .Add("@CourseID", SqlDbType.Int).Value = stcCurrentCourseDates.CourseID
                ' Unset dates and times are left out of the call rather than sent as the minimum
                ' date.
                If stcCurrentCourseDates.StartDate <> Nothing Then
                    .Add("@StartDate", SqlDbType.DateTime).Value = stcCurrentCourseDates.StartDate
                End If
                If stcCurrentCourseDates.EndDate <> Nothing Then
                    .Add("@EndDate", SqlDbType.DateTime).Value = stcCurrentCourseDates.EndDate
                End If
                ' A time equal to the literal date 1/2/1900 is also left out, the same as an unset
                ' time.
                If stcCurrentCourseDates.StartTime <> Nothing AndAlso stcCurrentCourseDates.StartTime <> #1/2/1900# Then
                    .Add("@StartTime", SqlDbType.DateTime).Value = stcCurrentCourseDates.StartTime
                End If
                If stcCurrentCourseDates.EndTime <> Nothing AndAlso stcCurrentCourseDates.EndTime <> #1/2/1900# Then
                    .Add("@EndTime", SqlDbType.DateTime).Value = stcCurrentCourseDates.EndTime
                End If
                .Add("@RoomID", SqlDbType.Int).Value = stcCurrentCourseDates.RoomID
                .Add("@Sunday", SqlDbType.Bit).Value = stcCurrentCourseDates.Sunday
                .Add("@Monday", SqlDbType.Bit).Value = stcCurrentCourseDates.Monday
                .Add("@Tuesday", SqlDbType.Bit).Value = stcCurrentCourseDates.Tuesday
                .Add("@Wednesday", SqlDbType.Bit).Value = stcCurrentCourseDates.Wednesday
                .Add("@Thursday", SqlDbType.Bit).Value = stcCurrentCourseDates.Thursday
                .Add("@Friday", SqlDbType.Bit).Value = stcCurrentCourseDates.Friday
                .Add("@Saturday", SqlDbType.Bit).Value = stcCurrentCourseDates.Saturday
                .Add("@RecordState", SqlDbType.Int).Value = stcCurrentCourseDates.RecordState
                .Add("@RoomNotRequired", SqlDbType.Bit).Value = stcCurrentCourseDates.RoomNotRequired
                ' Load factors are Single values sent as Money.
                .Add("@LoadFactor", SqlDbType.Money).Value = stcCurrentCourseDates.LoadFactor
                .Add("@Notes", SqlDbType.NVarChar).Value = stcCurrentCourseDates.Notes
                .Add("@CourseTypeID", SqlDbType.Int).Value = stcCurrentCourseDates.CourseTypeID
                .Add("@FinalExamNotRequired", SqlDbType.Bit).Value = stcCurrentCourseDates.FinalExamNotRequired
                .Add("@FinalExamLoadFactor", SqlDbType.Money).Value = stcCurrentCourseDates.FinalExamLoadFactor
                .Add("@FinalExamRoomID", SqlDbType.Int).Value = stcCurrentCourseDates.FinalExamRoomID
                .Add("@SpecialExam", SqlDbType.Bit).Value = stcCurrentCourseDates.SpecialExam
                .Add("@IgnoreCrossListingMatch", SqlDbType.Bit).Value = stcCurrentCourseDates.IgnoreCrossListingMatch
                .Add("@FinalExamNotes", SqlDbType.NVarChar).Value = stcCurrentCourseDates.FinalExamNotes
                .Add("@FinalExamRequireCurrentRoom", SqlDbType.Bit).Value = stcCurrentCourseDates.FinalExamRequireCurrentRoom
                ' Sent inverted: CommonExamRoom False asks the procedure to clear the common exam
                ' room.
                .Add("@ClearCommonExamRoom", SqlDbType.Bit).Value = Not (CommonExamRoom)
                .Add("@IgnoreExcludedDates", SqlDbType.Bit).Value = IgnoreExcludedDates
                .Add("@SameRoom", SqlDbType.Bit).Value = SameRoom
                .Add("@SameRoomID", SqlDbType.Int).Value = SameRoomID
                .Add("@PublishInSISRoom", SqlDbType.Bit).Value = PublishInSISRoom

                ' Special exam values go only when the flag is set, so clearing SpecialExam sends
                ' none of them even if they still hold dates.
                If stcCurrentCourseDates.SpecialExam Then
                    .Add("@SpecialExamDate", SqlDbType.DateTime).Value = stcCurrentCourseDates.SpecialExamDate
                    .Add("@SpecialExamStartTime", SqlDbType.DateTime).Value = stcCurrentCourseDates.SpecialExamStartTime
                    .Add("@SpecialExamEndTime", SqlDbType.DateTime).Value = stcCurrentCourseDates.SpecialExamEndTime
                End If

                .Add("@User", SqlDbType.NVarChar).Value = Globals.Variables.TELLERAUser.Name
                ' The counter from the last Load goes with the edit; a zero result below is
                ' reported as another user's change.
                .Add("@ChangeCounter", SqlDbType.Int).Value = Me.ChangeCounter
                ' Preferences and selected cross-list ids travel as XML strings built from the
                ' current fields.
                .Add("@Preferences", SqlDbType.Xml).Value = GetPreferences()
                .Add("@CrossListDatesList", SqlDbType.Xml).Value = GetCrossListDates()

                ' One result row is expected: NextCounter for an insert, Success for an edit.
                Dim dtr As DataTableReader = dac.ExecuteReader(StoredProcedure, prmParams)

                Dim intReturn As Integer
                ' If no row comes back, intReturn stays 0 and the code below throws. Example: an
                ' insert returning NextCounter 57 sets ID to 57 and intReturn to 1, while
                ' NextCounter 0 leaves intReturn at 0.
                If intEditType = Constants.EditType.Add Then
                    If dtr.Read Then
                        ID = dtr.Item("NextCounter")
                        dtr.Close()
                        If ID > 0 Then
                            intReturn = 1
                        Else
                            intReturn = 0
                        End If
                    End If
                Else ' EDIT
                    If dtr.Read Then
                        intReturn = dtr.Item("Success")
                        dtr.Close()
                    End If
                End If

                ' Invalid is set and the component disposed before throwing, so the caller gets
                ' the exception with the object already marked invalid.
                If intReturn = 0 Then
                    Me.Invalid = True
                    dac.Dispose()
                    dac = Nothing
                    Throw New Exception("Changes could not be saved. Another user has made changes to this record.", Globals.Variables.TELLERAException)
                End If

                dac.Dispose()
                dac = Nothing ' Prepare for garbage collection.
                ' Parameters are cleared after disposal, and the result is set last.
                .Clear() 'Release parameter objects
                Save = True
            Else
                ' Validation failed, so Save keeps its default result of False.
                dac.Dispose()
                dac = Nothing
            End If
        End With
    End Function

    ''' <summary>
    ''' Builds XML with root Preferences and one Data element per preference that has a value, all
    ''' values as attributes. Example: ID 12 with building 5 required and nothing else set gives
    ''' roughly &lt;Preferences&gt;&lt;Data ParentID="12" ParentType="0" PreferenceType="0"
    ''' PreferenceValue="5" Required="-1" /&gt;&lt;/Preferences&gt;.
    ''' </summary>
    Private Function GetPreferences() As String
        Dim dst As DataSet
        Dim dtb As DataTable
        Dim dtr As DataRow

        ' Add preferences data.
        dst = New DataSet("Preferences")
        dtb = dst.Tables.Add("Data")
        With dtb.Columns
            ' Every column is a string mapped to an attribute, so numbers are written as their
            ' text.
            .Add("ParentID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            .Add("ParentType", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            .Add("PreferenceType", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            .Add("PreferenceValue", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            .Add("Required", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
        End With

        ' Add Building preference.
        If stcCurrentCourseDates.PreferredBuildingID <> Nothing Then
            ' An integer compared with Nothing compares with 0, so a zero id writes no row.
            dtr = dtb.NewRow
            ' ParentID is the current ID, which is 0 for a record not yet inserted; ParentType is
            ' always 0 here.
            dtr("ParentID") = ID
            dtr("ParentType") = 0
            dtr("PreferenceType") = 0
            dtr("PreferenceValue") = stcCurrentCourseDates.PreferredBuildingID
            ' In Visual Basic CInt(True) is -1 and CInt(False) is 0, so a required preference is
            ' written as -1.
            dtr("Required") = CInt(stcCurrentCourseDates.BuildingRequired)
            dtb.Rows.Add(dtr)
        End If

        'Add 2nd Building preference
        If PreferredSecondBuildingID <> Nothing Then
            dtr = dtb.NewRow
            dtr("ParentID") = ID
            dtr("ParentType") = 0
            dtr("PreferenceType") = 9
            dtr("PreferenceValue") = PreferredSecondBuildingID
            ' Second and third choices are always written as not required.
            dtr("Required") = 0
            dtb.Rows.Add(dtr)
        End If

        'Add 3rd Building preference
        If PreferredThirdBuildingID <> Nothing Then
            dtr = dtb.NewRow
            dtr("ParentID") = ID
            dtr("ParentType") = 0
            dtr("PreferenceType") = 10
            dtr("PreferenceValue") = PreferredThirdBuildingID
            dtr("Required") = 0
            dtb.Rows.Add(dtr)
        End If

        ' Add Room preference.
        If stcCurrentCourseDates.PreferredRoomID <> Nothing Then
            dtr = dtb.NewRow
            dtr("ParentID") = ID
            dtr("ParentType") = 0
            dtr("PreferenceType") = 1
            dtr("PreferenceValue") = stcCurrentCourseDates.PreferredRoomID
            dtr("Required") = CInt(stcCurrentCourseDates.RoomRequired)
            dtb.Rows.Add(dtr)
        End If

        'Add 2nd Room preference
        If PreferredRoomID2 <> Nothing Then
            dtr = dtb.NewRow
            dtr("ParentID") = ID
            dtr("ParentType") = 0
            dtr("PreferenceType") = 7
            dtr("PreferenceValue") = PreferredRoomID2
            dtr("Required") = 0
            dtb.Rows.Add(dtr)
        End If

        'Add 3rd Room preference
        If PreferredRoomID3 <> Nothing Then
            dtr = dtb.NewRow
            dtr("ParentID") = ID
            dtr("ParentType") = 0
            dtr("PreferenceType") = 8
            dtr("PreferenceValue") = PreferredRoomID3
            dtr("Required") = 0
            dtb.Rows.Add(dtr)
        End If

        ' Add Room Type preference.
        If stcCurrentCourseDates.PreferredRoomTypeID <> Nothing Then
            dtr = dtb.NewRow
            dtr("ParentID") = ID
            dtr("ParentType") = 0
            dtr("PreferenceType") = 2
            dtr("PreferenceValue") = stcCurrentCourseDates.PreferredRoomTypeID
            dtr("Required") = CInt(stcCurrentCourseDates.RoomTypeRequired)
            dtb.Rows.Add(dtr)
        End If

        ' Add Feature preferences.
        For Each objCourseFeature As CourseFeature In stcCurrentCourseDates.Features
            ' Features are written in list order with no check for repeated ids.
            dtr = dtb.NewRow
            dtr("ParentID") = ID
            dtr("ParentType") = 0
            dtr("PreferenceType") = 3
            dtr("PreferenceValue") = objCourseFeature.FeatureID
            dtr("Required") = CInt(objCourseFeature.Required)
            dtb.Rows.Add(dtr)
        Next

        GetPreferences = dst.GetXml
    End Function

    ''' <summary>
    ''' Builds XML with root CrossListDates and one Data element carrying the ID of each selected
    ''' row of the loaded cross-list view.
    ''' </summary>
    Private Function GetCrossListDates() As String
        Dim dst As DataSet
        Dim dtb As DataTable
        Dim dtr As DataRow

        dst = New DataSet("CrossListDates")
        dtb = dst.Tables.Add("Data")
        With dtb.Columns
            .Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
        End With

        ' With IgnoreCrossListingMatch set, the result holds no Data elements whatever is
        ' selected.
        If Not (stcCurrentCourseDates.IgnoreCrossListingMatch) Then
            ' The filter keeps rows whose Selected value is non-zero. It is set on the shared view
            ' and stays after this call, so anyone reading CrossListDates afterwards sees only
            ' selected rows.
            stcCurrentCourseDates.CrossListDates.RowFilter = "Selected <> 0"
            For Each objRow As DataRowView In stcCurrentCourseDates.CrossListDates
                dtr = dtb.NewRow
                dtr("ID") = objRow.Item("ID")
                dtb.Rows.Add(dtr)
            Next
        End If

        Return dst.GetXml
    End Function

    ''' <summary>
    ''' Always asks for confirmation, since it passes False for blnNoMessage.
    ''' </summary>
    Public Overloads Overrides Function Delete(ByVal intCampusCourseID As Integer) As Boolean
        Return Delete(intCampusCourseID, False)
    End Function

    ''' <summary>
    ''' Deletes by the id passed in, which need not be this object's ID. Errors already in ErrorList
    ''' stop the delete and are shown. Otherwise the delete runs when blnNoMessage is True or the
    ''' user confirms, and a zero count from Execute throws.
    ''' </summary>
    Public Overloads Function Delete(ByVal intCampusCourseID As Integer, ByVal blnNoMessage As Boolean) As Boolean
        dac = New TELLERA.Common.DataAccessComponent
        Dim prmParams As SqlClient.SqlParameterCollection = dac.ParameterCollection
        With prmParams
            ErrorList.ErrorType = Globals.ErrorList.Type.Halt
            ' Reached through the class name, so this is a shared setting; it is set to True and
            ' not reset here.
            TELLERA.Common.DataAccessComponent.PersistConnection = True
            If ErrorList.ErrorsExist Then
                ErrorList.Show()
                Delete = False
            ElseIf blnNoMessage OrElse Globals.Messages.VerifyDelete(Me.Name) Then
                .Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Delete
                .Add("@ID", SqlDbType.Int).Value = intCampusCourseID
                ' A result of 0 from Execute is treated as nothing deleted.
                If dac.Execute(StoredProcedure, prmParams) = 0 Then
                    Throw New Exception("Delete operation failed.", Globals.Variables.TELLERAException)
                End If
                dac.Dispose()
                dac = Nothing ' Prepare for garbage collection.
                Delete = True
            Else
                Delete = False
            End If

        End With
    End Function

    ''' <summary>
    ''' Returns the database's Violation value for the current days and times, or False when the
    ''' query returns no row.
    ''' </summary>
    Private Function TimeBlockViolation() As Boolean
        ' A local component rather than the dac field, because this runs inside Validated while
        ' Save holds dac.
        Dim objDAC As New TELLERA.Common.DataAccessComponent
        With objDAC
            Dim prmParams As SqlClient.SqlParameterCollection = .ParameterCollection
            With prmParams
                .Add("@DomainTermID", SqlDbType.Int).Value = DomainTermID
                .Add("@CourseDatesID", SqlDbType.Int).Value = ID
                ' Unset times are sent as the literal date 1/2/1900, the same value Save leaves
                ' out.
                If StartTime = Nothing Then
                    .Add("@StartTime", SqlDbType.DateTime).Value = #1/2/1900#
                Else
                    .Add("@StartTime", SqlDbType.DateTime).Value = StartTime
                End If
                If EndTime = Nothing Then
                    .Add("@EndTime", SqlDbType.DateTime).Value = #1/2/1900#
                Else
                    .Add("@EndTime", SqlDbType.DateTime).Value = EndTime
                End If
                .Add("@Sunday", SqlDbType.Bit).Value = Sunday
                .Add("@Monday", SqlDbType.Bit).Value = Monday
                .Add("@Tuesday", SqlDbType.Bit).Value = Tuesday
                .Add("@Wednesday", SqlDbType.Bit).Value = Wednesday
                .Add("@Thursday", SqlDbType.Bit).Value = Thursday
                .Add("@Friday", SqlDbType.Bit).Value = Friday
                .Add("@Saturday", SqlDbType.Bit).Value = Saturday

                Dim dtr As DataTableReader = objDAC.ExecuteReader("tellera_CAM_TimeBlockViolation", prmParams)
                If dtr.Read Then
                    ' Violation is converted to Boolean implicitly.
                    TimeBlockViolation = dtr.Item("Violation")
                End If
                dtr.Close()
                dtr = Nothing
            End With
        End With
        objDAC.Dispose()
    End Function

    ''' <summary>
    ''' Adds errors and warnings to ErrorList, shows them if any exist, and then returns False
    ''' unless IgnoreWarnings is set. Checks keyed to column names run only for columns present in
    ''' Columns, which Load fills.
    ''' </summary>
    Public Overrides Function Validated() As Boolean

        ' The base check runs first and its return value is ignored; the result below depends only
        ' on ErrorList.
        MyBase.Validated()

        Dim strColumnName As String
        Dim dtrColumn As DataRow

        For Each dtrColumn In Columns.Rows
            ' Validated fields of each column.
            strColumnName = dtrColumn("ColumnName").ToString
            ' Term range problems are added as warnings; a start date after the end date, or an
            ' end time before the start time, is added without a type.
            Select Case strColumnName
                Case "StartDate"
                    ' Test whether start date is before term start date/after term end date OR later than end date.
                    If stcCurrentCourseDates.StartDate <> Nothing AndAlso _
                            stcCurrentCourseDates.RecordState <> Constants.CampusRecordState.Deleted Then
                        ' Each comparison is skipped when the term date it needs is unset.
                        ' Example: a term of 1 Sep to 15 Dec with a start of 20 Dec gives the
                        ' after-Term-End warning.
                        If stcCurrentCourseDates.TermStartDate <> Nothing _
                                AndAlso stcCurrentCourseDates.StartDate < stcCurrentCourseDates.TermStartDate Then
                            ErrorList.Add("Start Date is prior to Term Start Date.", Globals.ErrorList.Type.Warning)
                        End If
                        If stcCurrentCourseDates.TermEndDate <> Nothing Then
                            If stcCurrentCourseDates.StartDate > stcCurrentCourseDates.TermEndDate Then
                                ErrorList.Add("Start Date is after Term End Date.", Globals.ErrorList.Type.Warning)
                            End If
                        End If
                        ' Compared only when both dates are set; equal dates pass.
                        If stcCurrentCourseDates.EndDate <> Nothing Then
                            If stcCurrentCourseDates.EndDate < stcCurrentCourseDates.StartDate Then ErrorList.Add("Start Date cannot be later than End Date.")
                        End If
                    End If
                Case "EndDate"
                    ' Test whether end date is before term start date/after term end.
                    If stcCurrentCourseDates.EndDate <> Nothing AndAlso _
                            stcCurrentCourseDates.RecordState <> Constants.CampusRecordState.Deleted Then
                        If stcCurrentCourseDates.TermStartDate <> Nothing _
                                AndAlso stcCurrentCourseDates.EndDate < stcCurrentCourseDates.TermStartDate Then ErrorList.Add("End Date is prior to Term Start Date.", Globals.ErrorList.Type.Warning)
                        If stcCurrentCourseDates.TermEndDate <> Nothing _
                                AndAlso stcCurrentCourseDates.EndDate > stcCurrentCourseDates.TermEndDate Then ErrorList.Add("End Date is after Term End Date.", Globals.ErrorList.Type.Warning)
                    End If
                Case "StartTime"
                    ' Runs only when a start time is set. An unset EndTime is the minimum Date, so
                    ' it compares earlier than any set start and adds the error; equal times pass.
                    If stcCurrentCourseDates.StartTime <> Nothing AndAlso stcCurrentCourseDates.RecordState <> Constants.CampusRecordState.Deleted Then
                        If stcCurrentCourseDates.EndTime < stcCurrentCourseDates.StartTime Then ErrorList.Add("End Time cannot be earlier than Start Time.")
                    End If
                Case "Notes"
                    ' Whether the field is required and its maximum length come from the schema
                    ' row: AllowDBNull False makes it required.
                    Functions.ValidateFieldString(stcCurrentCourseDates.Notes, "Notes", Not dtrColumn("AllowDBNull"), dtrColumn("ColumnSize"), ErrorList)

                Case "CourseTypeID"
                    Functions.ValidateFieldComboBox(stcCurrentCourseDates.CourseTypeID, "Course Type", ErrorList)

                Case "SpecialExamDate"
                    If stcCurrentCourseDates.SpecialExam Then
                        ' The special exam checks apply only when SpecialExam is set, the same
                        ' condition Save uses when sending these values.
                        Functions.ValidateFieldDate(stcCurrentCourseDates.SpecialExamDate, "Special Exam Date", True)
                    End If

                Case "SpecialExamStartTime"
                    If stcCurrentCourseDates.SpecialExam Then
                        Functions.ValidateFieldTime(stcCurrentCourseDates.SpecialExamStartTime, "Special Exam Start Time", True)
                    End If

                Case "SpecialExamEndTime"
                    If stcCurrentCourseDates.SpecialExam Then
                        Functions.ValidateFieldTime(stcCurrentCourseDates.SpecialExamEndTime, "Special Exam End Time", True)
                    End If

                Case "FinalExamNotes"
                    Functions.ValidateFieldString(stcCurrentCourseDates.FinalExamNotes, "Final Exam Notes", Not dtrColumn("AllowDBNull"), dtrColumn("ColumnSize"), ErrorList)

            End Select

            ' Called for every column in schema order, whether or not a check failed.
            SetSelectedField(dtrColumn("ColumnName"))
        Next

        ' Ensure that each specified room is different.
        If PreferredRoomID <> 0 Then
            ' Non-zero room choices must differ. Example: 5, 0, 5 fails here and jumps past the
            ' next check; 0, 7, 7 fails on the next check; 0, 0, 0 passes.
            If PreferredRoomID = PreferredRoomID2 OrElse PreferredRoomID = PreferredRoomID3 Then
                SetSelectedField("Room1")
                ErrorList.Add("Cannot select " & Globals.Variables.TELLERASettings.RoomTitleSingular & " more than once.")
                ' The jump leaves one duplicate message and one selected field even when all three
                ' rooms match.
                GoTo ValidationDone
            End If
        End If
        If PreferredRoomID2 <> 0 AndAlso PreferredRoomID2 = PreferredRoomID3 Then
            SetSelectedField("Room2")
            ErrorList.Add("Cannot select " & Globals.Variables.TELLERASettings.RoomTitleSingular & " more than once.")
        End If

ValidationDone:


        ' AndAlso keeps the database query from running unless DefineEditCourses is True and the
        ' user lacks the UpdateScheduleParameters right.
        If DefineEditCourses AndAlso Not (Globals.Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.UpdateScheduleParameters)) AndAlso _
                TimeBlockViolation() Then
            ErrorList.Add("Day/Time pattern violates Time Block requirements for the Term.")
        End If

        ' Return false if any errors.
        If ErrorList.ErrorsExist Then
            ' Any entry, warning or error, shows the list; once entries exist, returning True
            ' depends only on IgnoreWarnings.
            ErrorList.Show()
            If Not (ErrorList.IgnoreWarnings) Then Return False
        End If

        Return True

    End Function

End Class
