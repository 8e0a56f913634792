''' <summary>
''' Holds one time block of a campus template as seven weekday flags plus a start and end time, and
''' keeps a second copy of each value as loaded so that edits can be detected. Callers fill the
''' current and original properties and then call Validate. Validate collects messages in an
''' ErrorList, records in ControlTag which input group failed first, and searches the Days view for
''' another live row with the same pattern and times. Inside the class, ControlTag is written only
''' by the reset at the start of Validate and by SetControlTag, which never replaces a tag that is
''' already set.
''' </summary>
Public Class TimeBlockTemplateDay

#Region "Private Variables"

    Private _StartTime As DateTime
    ''' <summary>
    ''' Value as loaded. Validate compares it with StartTime, and a difference in any time or day
    ''' flag turns on the duplicate search.
    ''' </summary>
    Private _OriginalStartTime As DateTime
    Private _EndTime As DateTime
    Private _OriginalEndTime As DateTime
    ''' <summary>
    ''' Current day flags. Validate needs at least one of them to be True, and the duplicate filter
    ''' turns each one into 1 or 0.
    ''' </summary>
    Private _Sunday As Boolean
    Private _Monday As Boolean
    Private _Tuesday As Boolean
    Private _Wednesday As Boolean
    Private _Thursday As Boolean
    Private _Friday As Boolean
    Private _Saturday As Boolean
    ''' <summary>
    ''' Validate does not read this flag, so it plays no part in the pattern, time or duplicate
    ''' checks.
    ''' </summary>
    Private _PrimeTime As Boolean
    ''' <summary>
    ''' Day flags as loaded, paired with the current flags above for the change test in Validate.
    ''' </summary>
    Private _OriginalSunday As Boolean
    Private _OriginalMonday As Boolean
    Private _OriginalTuesday As Boolean
    Private _OriginalWednesday As Boolean
    Private _OriginalThursday As Boolean
    Private _OriginalFriday As Boolean
    Private _OriginalSaturday As Boolean
    ''' <summary>
    ''' Names the input group that holds the first error from the last Validate: Days, StartTime or
    ''' EndTime. It stays empty when no check failed.
    ''' </summary>
    Private _ControlTag As String
    ''' <summary>
    ''' Schedule rows searched for duplicates. The filter in Validate names Deleted, the seven day
    ''' columns, [Start Time] and [End Time], so the underlying table must carry these columns.
    ''' </summary>
    Private _Days As DataView

#End Region

#Region "Public Properties"

    Public Property StartTime() As DateTime
        Get
            Return _StartTime
        End Get
        Set(ByVal value As DateTime)
            _StartTime = value
        End Set
    End Property
    Public Property OriginalStartTime() As DateTime
        Get
            Return _OriginalStartTime
        End Get
        Set(ByVal value As DateTime)
            _OriginalStartTime = value
        End Set
    End Property
    Public Property EndTime() As DateTime
        Get
            Return _EndTime
        End Get
        Set(ByVal value As DateTime)
            _EndTime = value
        End Set
    End Property
    Public Property OriginalEndTime() As DateTime
        Get
            Return _OriginalEndTime
        End Get
        Set(ByVal value As DateTime)
            _OriginalEndTime = value
        End Set
    End Property
    Public Property Sunday() As Boolean
        Get
            Return _Sunday
        End Get
        Set(ByVal value As Boolean)
            _Sunday = value
        End Set
    End Property
    Public Property Monday() As Boolean
        Get
            Return _Monday
        End Get
        Set(ByVal value As Boolean)
            _Monday = value
        End Set
    End Property
    Public Property Tuesday() As Boolean
        Get
            Return _Tuesday
        End Get
        Set(ByVal value As Boolean)
            _Tuesday = value
        End Set
    End Property
    Public Property Wednesday() As Boolean
        Get
            Return _Wednesday
        End Get
        Set(ByVal value As Boolean)
            _Wednesday = value
        End Set
    End Property
    Public Property Thursday() As Boolean
        Get
            Return _Thursday
        End Get
        Set(ByVal value As Boolean)
            _Thursday = value
        End Set
    End Property
    Public Property Friday() As Boolean
        Get
            Return _Friday
        End Get
        Set(ByVal value As Boolean)
            _Friday = value
        End Set
    End Property
    Public Property Saturday() As Boolean
        Get
            Return _Saturday
        End Get
        Set(ByVal value As Boolean)
            _Saturday = value
        End Set
    End Property
    Public Property PrimeTime() As Boolean
        Get
            Return _PrimeTime
        End Get
        Set(ByVal value As Boolean)
            _PrimeTime = value
        End Set
    End Property
    Public Property OriginalSunday() As Boolean
        Get
            Return _OriginalSunday
        End Get
        Set(ByVal value As Boolean)
            _OriginalSunday = value
        End Set
    End Property
    Public Property OriginalMonday() As Boolean
        Get
            Return _OriginalMonday
        End Get
        Set(ByVal value As Boolean)
            _OriginalMonday = value
        End Set
    End Property
    Public Property OriginalTuesday() As Boolean
        Get
            Return _OriginalTuesday
        End Get
        Set(ByVal value As Boolean)
            _OriginalTuesday = value
        End Set
    End Property
    Public Property OriginalWednesday() As Boolean
        Get
            Return _OriginalWednesday
        End Get
        Set(ByVal value As Boolean)
            _OriginalWednesday = value
        End Set
    End Property
    Public Property OriginalThursday() As Boolean
        Get
            Return _OriginalThursday
        End Get
        Set(ByVal value As Boolean)
            _OriginalThursday = value
        End Set
    End Property
    Public Property OriginalFriday() As Boolean
        Get
            Return _OriginalFriday
        End Get
        Set(ByVal value As Boolean)
            _OriginalFriday = value
        End Set
    End Property
    Public Property OriginalSaturday() As Boolean
        Get
            Return _OriginalSaturday
        End Get
        Set(ByVal value As Boolean)
            _OriginalSaturday = value
        End Set
    End Property
    Public Property ControlTag() As String
        Get
            Return _ControlTag
        End Get
        Set(ByVal value As String)
            _ControlTag = value
        End Set
    End Property
    Public Property Days() As DataView
        Get
            Return _Days
        End Get
        Set(ByVal value As DataView)
            _Days = value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Validate reads Days.Table, so a Nothing view here makes Validate fall into ErrorHandler and
    ''' return False.
    ''' </summary>
    Public Sub New(ByVal dvwSchedule As DataView)
        Days = dvwSchedule
    End Sub
#Region "Public Functions"

    ''' <summary>
    ''' Returns True only when every check passes. When errors exist, the list is shown and the
    ''' function ends without a Return, which gives the default False; the same False results after
    ''' an exception is handed to ErrorHandler. The checks run in order: day pattern, start time,
    ''' end time, then duplicates. SetControlTag follows each check, so a missing pattern together
    ''' with a bad end time leaves ControlTag as Days.
    ''' </summary>
    Public Function Validate() As Boolean

        ' The duplicate search filters a new view over a copy of the Days table, so the caller's
        ' view keeps its own filter and rows. It runs only when some day flag or time differs from
        ' its original value, so an unedited block is never compared with a row it may have come
        ' from. A match is a row with Deleted = 0, the same seven flags and the same start and
        ' end; it adds an error that shows the days and times in the user's time format.
        Try

            ' Create the ErrorList object.
            Dim objErrorList As New TELLERA.Common.Globals.ErrorList

            ' Clear the control tag.
            ControlTag = String.Empty

            ' Day Pattern is required.
            If Sunday = False And Monday = False And Tuesday = False And Wednesday = False And Thursday = False And Friday = False And Saturday = False Then

                ' Add a error message to the list.
                objErrorList.Add("Day Pattern is required.")

                ' Set the control tag value.
                SetControlTag(objErrorList, "Days")

            End If

            ' Start Time is required.
            TELLERA.Common.Globals.Functions.ValidateFieldDate(Me.StartTime, "Start Time", True, objErrorList)

            ' Set the control tag value.
            SetControlTag(objErrorList, "StartTime")

            ' End Time is required.
            TELLERA.Common.Globals.Functions.ValidateFieldDate(Me.EndTime, "End Time", True, objErrorList)

            ' Set the control tag value.
            SetControlTag(objErrorList, "EndTime")

            ' Make a working copy of the original dataview.
            Dim objDays As New DataView(Me.Days.Table.Copy)

            ' Check for duplicate time blocks.
            If Me.OriginalSunday <> Me.Sunday _
                OrElse Me.OriginalMonday <> Me.Monday _
                OrElse Me.OriginalTuesday <> Me.Tuesday _
                OrElse Me.OriginalWednesday <> Me.Wednesday _
                OrElse Me.OriginalThursday <> Me.Thursday _
                OrElse Me.OriginalFriday <> Me.Friday _
                OrElse Me.OriginalSaturday <> Me.Saturday _
                OrElse Me.StartTime <> Me.OriginalStartTime _
                OrElse Me.EndTime <> Me.OriginalEndTime _
                Then

                ' Set the filter to check for the duplicate.
                objDays.RowFilter = "Deleted = 0 AND Sunday = " & IIf(Me.Sunday = True, 1, 0) & " AND Monday = " & IIf(Me.Monday = True, 1, 0) & "AND Tuesday = " & IIf(Me.Tuesday = True, 1, 0) & " AND Wednesday = " & IIf(Me.Wednesday = True, 1, 0) & " AND Thursday = " & IIf(Me.Thursday = True, 1, 0) & " AND Friday = " & IIf(Me.Friday = True, 1, 0) & " AND Saturday = " & IIf(Me.Saturday = True, 1, 0) & " AND [Start Time] = '" & Me.StartTime & "' AND [End Time] = '" & Me.EndTime & "'"

                ' Check to see if the time block already exists.
                If objDays.Count > 0 Then

                    ' The time block already exists.
                    objErrorList.Add("Day/Time combination '" & TELLERA.Common.Globals.Functions.GetCampusDaysOfWeek(Me.Sunday, Me.Monday, Me.Tuesday, Me.Wednesday, Me.Thursday, Me.Friday, Me.Saturday) & " " & Format(Me.StartTime, TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime) & " - " & Format(Me.EndTime, TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime) & "' is already in use.")

                    ' Set the control tag value.
                    SetControlTag(objErrorList, "Days")

                End If

            End If

            ' Dispose the working copy.
            objDays.Dispose()

            ' Clear the object.
            objDays = Nothing

            ' Display the Error List object.
            If objErrorList.ErrorsExist Then objErrorList.Show() Else Return True

        Catch ex As Exception

            ' Handle the error.
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Function

#End Region

#Region "Private Functions"

    ''' <summary>
    ''' Records strTag only when no tag is set yet and the list already holds an error. ErrorsExist
    ''' reflects every error so far, not only the latest check, so the order of calls in Validate is
    ''' what makes the tag point at the first failure.
    ''' </summary>
    Private Sub SetControlTag(ByVal objErrorList As TELLERA.Common.Globals.ErrorList, ByVal strTag As String)
        If Me.ControlTag = String.Empty AndAlso objErrorList.ErrorsExist Then Me.ControlTag = strTag
    End Sub

#End Region

End Class
