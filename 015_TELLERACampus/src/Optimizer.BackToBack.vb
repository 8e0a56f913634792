' Groups class sessions that should share a room: either sessions with the same same-room grouping
' id, or chains of one instructor's sessions that share a meeting day and follow each other within
' a time gap. GetBackToBack drives the chain search. GetBackToBackMatching supplies the
' candidates, ordered by end time and filtered through GetBackToBackExclusions and
' GetBackToBackDaysOfWeek, and GetBackToBackAdjacent finds the next neighbour before or after a
' session. Both entry points return room assignments. GetSameRooms returns Nothing for ungrouped
' sessions, and GetBackToBack returns Nothing for grouped sessions or when no neighbour exists.
Imports TELLERA.Common.Constants
Imports TELLERA.Reservations
Imports TELLERA.Configuration

Partial Public Class Optimizer

#Region "Optimize Classes"

    ''' <summary>
    ''' Only a positive SameRoomGroupingId counts as a grouping; zero or below returns Nothing
    ''' rather than an empty list. The join keeps only sessions that have a room assignment, and it
    ''' includes this session itself when it has one, so the result covers the whole group.
    ''' </summary>
    Public Function GetSameRooms(ByVal courseDate As OptimizeCourseDate, ByVal courseDates As List(Of OptimizeCourseDate), ByVal roomAssignments As List(Of OptimizeRoomAssignment)) As List(Of OptimizeRoomAssignment)
        If courseDate.SameRoomGroupingId > 0 Then
            Dim list = (From cd In courseDates
                        Join ra In roomAssignments
                        On cd.CourseDatesId Equals ra.CourseDatesId
                        Where ra IsNot Nothing AndAlso cd.SameRoomGroupingId = courseDate.SameRoomGroupingId
                        Select ra).ToList()
            Return list

        End If
        Return Nothing
    End Function

    Public Function GetBackToBackMatching(ByVal courseDate As OptimizeCourseDate, ByVal rank As Integer, ByVal courseDates As List(Of OptimizeCourseDate), ByVal roomAssignments As List(Of OptimizeRoomAssignment), preferences As List(Of OptimizePreference)) As List(Of OptimizeCourseDate)
        ' Candidates are other sessions of the same instructor that have a room assignment and meet on
        ' at least one of this session's days. They are ordered by end time, and that order
        ' decides which room preference wins in the exclusions.
        Dim list = (From cd In courseDates
                    Join ra In roomAssignments
                    On cd.CourseDatesId Equals ra.CourseDatesId
                    Where ra IsNot Nothing AndAlso (cd.CourseDatesId <> courseDate.CourseDatesId AndAlso cd.InstructorId = courseDate.InstructorId) AndAlso ((cd.Sunday AndAlso courseDate.Sunday) OrElse (cd.Monday AndAlso courseDate.Monday) OrElse (cd.Tuesday AndAlso courseDate.Tuesday) OrElse (cd.Wednesday AndAlso courseDate.Wednesday) OrElse (cd.Thursday AndAlso courseDate.Thursday) OrElse (cd.Friday AndAlso courseDate.Friday) OrElse (cd.Saturday AndAlso courseDate.Saturday))
                    Order By cd.EndTime
                    Select cd).ToList()

        ' Ids returned here belong to candidates whose preferred specific room, television studio
        ' or lecture hall conflicts with the reference preference, and they are dropped below.
        Dim exclusions As List(Of Integer) = GetBackToBackExclusions(courseDate, list, preferences)
        ' The day set can reach beyond this session's own days, to every day linked through
        ' candidates that share a collected day.
        Dim daysOfWeek As List(Of DayOfWeek) = GetBackToBackDaysOfWeek(courseDate, list)

        ' The result keeps end-time order, and GetBackToBackAdjacent relies on that order because
        ' it takes the first qualifying neighbour.
        Return (From cd In list
                   Where Not exclusions.Contains(cd.CourseDatesId) AndAlso ((cd.Sunday AndAlso daysOfWeek.Contains(DayOfWeek.Sunday)) OrElse (cd.Monday AndAlso daysOfWeek.Contains(DayOfWeek.Monday)) OrElse (cd.Tuesday AndAlso daysOfWeek.Contains(DayOfWeek.Tuesday)) OrElse (cd.Wednesday AndAlso daysOfWeek.Contains(DayOfWeek.Wednesday)) OrElse (cd.Thursday AndAlso daysOfWeek.Contains(DayOfWeek.Thursday)) OrElse (cd.Friday AndAlso daysOfWeek.Contains(DayOfWeek.Friday)) OrElse (cd.Saturday AndAlso daysOfWeek.Contains(DayOfWeek.Saturday)))
                   Order By cd.EndTime
                   Select cd).ToList()

    End Function

    ''' <summary>
    ''' Compares each candidate's three preference ids with a reference taken from this session. An
    ''' id of 0 is treated as no preference and never causes a conflict.
    ''' </summary>
    Public Function GetBackToBackExclusions(ByVal courseDate As OptimizeCourseDate, ByVal baseMatching As List(Of OptimizeCourseDate), preferences As List(Of OptimizePreference)) As List(Of Integer)
        Dim idRoom As Integer = GetSpecificRoomId(courseDate.CourseDatesId, preferences, CampusPreferenceType.SpecificRoom)
        Dim idMedia As Integer = GetSpecificRoomId(courseDate.CourseDatesId, preferences, CampusPreferenceType.TelevisionStudio)
        Dim idLecture As Integer = GetSpecificRoomId(courseDate.CourseDatesId, preferences, CampusPreferenceType.LectureHall)
        Dim idComparisonRoom As Integer
        Dim idComparisonMedia As Integer
        Dim idComparisonLecture As Integer

        Dim exclusions As New List(Of Integer)

        For Each cd As OptimizeCourseDate In baseMatching
            idComparisonRoom = GetSpecificRoomId(cd.CourseDatesId, preferences, CampusPreferenceType.SpecificRoom)
            idComparisonMedia = GetSpecificRoomId(cd.CourseDatesId, preferences, CampusPreferenceType.TelevisionStudio)
            idComparisonLecture = GetSpecificRoomId(cd.CourseDatesId, preferences, CampusPreferenceType.LectureHall)

            ' When this session has no preference of a kind, the first candidate that has one sets
            ' it, so that candidate is never excluded for that kind. Example: this session has no
            ' specific room, candidate A prefers 12 and B prefers 15; idRoom becomes 12 at A, and
            ' B is excluded.
            If idRoom = 0 Then idRoom = idComparisonRoom
            If idMedia = 0 Then idMedia = idComparisonMedia
            If idLecture = 0 Then idLecture = idComparisonLecture

            ' One conflicting kind is enough to exclude the candidate, even when the other kinds
            ' agree.
            If (idRoom <> 0 AndAlso idComparisonRoom <> 0 AndAlso idRoom <> idComparisonRoom) OrElse (idMedia <> 0 AndAlso idComparisonMedia <> 0 AndAlso idMedia <> idComparisonMedia) OrElse (idLecture <> 0 AndAlso idComparisonLecture <> 0 AndAlso idLecture <> idComparisonLecture) Then
                exclusions.Add(cd.CourseDatesId)
            End If
        Next

        Return exclusions
    End Function

    ''' <summary>
    ''' Returns the id of the first session in courseDates that lies within timeGap minutes after
    ''' this one (or before it, when searchBackwards is set), skipping ids already in backToBack. A
    ''' result of 0 means none was found. Because the list it receives is ordered by end time, the
    ''' earliest-ending qualifying session wins.
    ''' </summary>
    Public Function GetBackToBackAdjacent(courseDate As OptimizeCourseDate, courseDates As List(Of OptimizeCourseDate), backToBack As List(Of Integer), timeGap As Integer, searchBackwards As Boolean) As Integer
        Dim idAdjacent As Integer

        Dim timeDiff As Integer
        For Each cd As OptimizeCourseDate In courseDates
            ' A candidate that shares a day with the current session is skipped unless it lies
            ' wholly on the searched side. A backward candidate must start and end earlier; a
            ' forward candidate must start and end later. Candidates sharing no day with the
            ' current session pass this test.
            If Not backToBack.Contains(cd.CourseDatesId) AndAlso Not (((courseDate.Sunday AndAlso cd.Sunday) OrElse (courseDate.Monday AndAlso cd.Monday) OrElse (courseDate.Tuesday AndAlso cd.Tuesday) OrElse (courseDate.Wednesday AndAlso cd.Wednesday) OrElse (courseDate.Thursday AndAlso cd.Thursday) OrElse (courseDate.Friday AndAlso cd.Friday) OrElse (courseDate.Saturday AndAlso cd.Saturday)) AndAlso IIf(searchBackwards, courseDate.StartTime <= cd.StartTime OrElse cd.EndTime >= courseDate.EndTime, cd.StartTime <= courseDate.StartTime OrElse courseDate.EndTime >= cd.EndTime)) Then

                ' A backward gap runs from the candidate's end to this session's start; a forward
                ' gap runs from this session's end to the candidate's start.
                If searchBackwards Then
                    timeDiff = DateDiff(DateInterval.Minute, cd.EndTime, courseDate.StartTime)
                Else
                    timeDiff = DateDiff(DateInterval.Minute, courseDate.EndTime, cd.StartTime)
                End If

                ' Only a positive gap up to timeGap counts. Example: the current session ends at
                ' 10:50 and a candidate starts at 11:00, a gap of 10; with timeGap 15 it is taken,
                ' while a start at 10:50 gives 0 and is rejected.
                If timeDiff > 0 AndAlso timeDiff <= timeGap Then
                    idAdjacent = cd.CourseDatesId

                    Exit For
                End If
            End If
        Next

        Return idAdjacent
    End Function

    ''' <summary>
    ''' Grows a chain of back-to-back sessions around courseDate, first forwards and then backwards.
    ''' It returns the room assignments of all chain members when at least one neighbour joined, and
    ''' Nothing for sessions with a same-room grouping.
    ''' </summary>
    Public Function GetBackToBack(ByVal courseDate As OptimizeCourseDate, ByVal rank As Integer, ByVal courseDates As List(Of OptimizeCourseDate), ByVal roomAssignments As List(Of OptimizeRoomAssignment), timeGap As Integer, preferences As List(Of OptimizePreference)) As List(Of OptimizeRoomAssignment)
        Dim any As List(Of OptimizeRoomAssignment)
        Dim GoalMet As Boolean
        If courseDate.SameRoomGroupingId > 0 Then
            any = Nothing
        Else
            Dim backToBack As New List(Of Integer)
            Dim inspected As New List(Of Integer)
            Dim baseMatching As List(Of OptimizeCourseDate) = GetBackToBackMatching(courseDate, rank, courseDates, roomAssignments, preferences)
            Dim bBreak As Boolean
            Dim idFollowing As Integer
            Dim idPreceding As Integer
            Dim currentCourseDate As OptimizeCourseDate = courseDate

            ' The chain starts with this session. The inspected list records every session that
            ' has already served as a search origin.
            backToBack.Add(courseDate.CourseDatesId)
            Do Until GoalMet
                If Not inspected.Contains(currentCourseDate.CourseDatesId) Then inspected.Add(currentCourseDate.CourseDatesId)
                ' The current session stays the origin while it keeps yielding followers, because
                ' each found id joins backToBack and is skipped on the next call. Only when it
                ' yields none does the search move on to another chain member.
                idFollowing = GetBackToBackAdjacent(currentCourseDate, baseMatching, backToBack, timeGap, False)
                If idFollowing = Nothing Then
                    ' Members are taken in courseDates order. Once every member has been an
                    ' origin, the forward phase is over.
                    currentCourseDate = (From cd In courseDates Where backToBack.Contains(cd.CourseDatesId) AndAlso Not inspected.Contains(cd.CourseDatesId) Select cd).FirstOrDefault
                    If currentCourseDate Is Nothing Then
                        bBreak = False
                        ' The backward phase restarts from the original session. Members added
                        ' going forwards are already inspected, so only newly found predecessors
                        ' become origins afterwards.
                        currentCourseDate = courseDate
                        Do Until bBreak
                            idPreceding = GetBackToBackAdjacent(currentCourseDate, baseMatching, backToBack, timeGap, True)
                            If idPreceding = Nothing Then
                                currentCourseDate = (From cd In courseDates Where backToBack.Contains(cd.CourseDatesId) AndAlso Not inspected.Contains(cd.CourseDatesId) Select cd).FirstOrDefault
                                If currentCourseDate Is Nothing Then
                                    bBreak = True
                                Else
                                    If Not inspected.Contains(currentCourseDate.CourseDatesId) Then inspected.Add(currentCourseDate.CourseDatesId)
                                End If
                            Else
                                If Not backToBack.Contains(idPreceding) Then backToBack.Add(idPreceding)
                            End If

                        Loop
                        'check for goal
                        GoalMet = True
                    Else
                        If Not inspected.Contains(currentCourseDate.CourseDatesId) Then inspected.Add(currentCourseDate.CourseDatesId)
                    End If
                Else
                    If Not backToBack.Contains(idFollowing) Then backToBack.Add(idFollowing)
                End If
            Loop
            ' A count above one means at least one neighbour joined the chain. Example: sessions
            ' at 9:00-9:50, 10:00-10:50 and 11:00-11:50 with timeGap 15 return all three
            ' assignments.
            If backToBack.Contains(courseDate.CourseDatesId) AndAlso backToBack.Count > 1 Then
                Return (From cd In courseDates
                        Join ra In roomAssignments
                        On cd.CourseDatesId Equals ra.CourseDatesId
                        Where ra IsNot Nothing AndAlso backToBack.Contains(cd.CourseDatesId)
                        Select ra).ToList()
            End If

            ' With no neighbour the result is Nothing, the same as for grouped sessions.
            any = Nothing
        End If
        Return any
    End Function

    ''' <summary>
    ''' Builds a closure of days. It starts from this session's days, and any session in courseDates
    ''' that meets on a collected day adds all of its own days; passes repeat until one finds no new
    ''' session. Example: this session meets Monday and Wednesday, A meets Wednesday and Friday, B
    ''' meets only Friday; the first pass adds A and Friday, the second adds B.
    ''' </summary>
    Public Function GetBackToBackDaysOfWeek(courseDate As OptimizeCourseDate, courseDates As List(Of OptimizeCourseDate)) As List(Of DayOfWeek)
        Dim daysOfWeek As New List(Of DayOfWeek)
        Dim inspected As New List(Of Integer)
        Dim bContinue As Boolean
        Dim list As List(Of OptimizeCourseDate)

        addBackToBackDay(courseDate.Sunday, DayOfWeek.Sunday, daysOfWeek)
        addBackToBackDay(courseDate.Monday, DayOfWeek.Monday, daysOfWeek)
        addBackToBackDay(courseDate.Tuesday, DayOfWeek.Tuesday, daysOfWeek)
        addBackToBackDay(courseDate.Wednesday, DayOfWeek.Wednesday, daysOfWeek)
        addBackToBackDay(courseDate.Thursday, DayOfWeek.Thursday, daysOfWeek)
        addBackToBackDay(courseDate.Friday, DayOfWeek.Friday, daysOfWeek)
        addBackToBackDay(courseDate.Saturday, DayOfWeek.Saturday, daysOfWeek)
        ' Marking this session as inspected keeps it out of the passes if it also appears in
        ' courseDates.
        inspected.Add(courseDate.CourseDatesId)

        Do Until bContinue
            list = (From cd In courseDates Where Not inspected.Contains(cd.CourseDatesId) AndAlso ((cd.Sunday AndAlso daysOfWeek.Contains(DayOfWeek.Sunday)) OrElse (cd.Monday AndAlso daysOfWeek.Contains(DayOfWeek.Monday)) OrElse (cd.Tuesday AndAlso daysOfWeek.Contains(DayOfWeek.Tuesday)) OrElse (cd.Wednesday AndAlso daysOfWeek.Contains(DayOfWeek.Wednesday)) OrElse (cd.Thursday AndAlso daysOfWeek.Contains(DayOfWeek.Thursday)) OrElse (cd.Friday AndAlso daysOfWeek.Contains(DayOfWeek.Friday)) OrElse (cd.Saturday AndAlso daysOfWeek.Contains(DayOfWeek.Saturday))) Select cd).ToList()

            For Each cd In list
                ' Each session is taken at most once, which bounds the number of passes by the
                ' list size.
                inspected.Add(cd.CourseDatesId)
                addBackToBackDay(cd.Sunday, DayOfWeek.Sunday, daysOfWeek)
                addBackToBackDay(cd.Monday, DayOfWeek.Monday, daysOfWeek)
                addBackToBackDay(cd.Tuesday, DayOfWeek.Tuesday, daysOfWeek)
                addBackToBackDay(cd.Wednesday, DayOfWeek.Wednesday, daysOfWeek)
                addBackToBackDay(cd.Thursday, DayOfWeek.Thursday, daysOfWeek)
                addBackToBackDay(cd.Friday, DayOfWeek.Friday, daysOfWeek)
                addBackToBackDay(cd.Saturday, DayOfWeek.Saturday, daysOfWeek)
            Next

            'check for outer loop exit criteria
            If Not list.Any() Then bContinue = True
        Loop

        Return daysOfWeek
    End Function

    ''' <summary>
    ''' Adds the day only once, so the list stays free of duplicates.
    ''' </summary>
    Private Sub addBackToBackDay(dayFlag As Boolean, day As DayOfWeek, days As List(Of DayOfWeek))
        If dayFlag AndAlso Not days.Contains(day) Then days.Add(day)
    End Sub
    ''' <summary>
    ''' Adds the day only when both flags are set, so both sessions meet on it, and only once.
    ''' </summary>
    Private Sub addBackToBackMatchingDay(dayFlag As Boolean, matchingDayFlag As Boolean, day As DayOfWeek, days As List(Of DayOfWeek))
        If dayFlag AndAlso matchingDayFlag AndAlso Not days.Contains(day) Then days.Add(day)
    End Sub

#End Region

End Class
