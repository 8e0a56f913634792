' Two classes support final exam schedule templates: a day entry that holds one row's day pattern
' and times and validates them, and a browse form that lists templates, opens the edit form and
' prints reports. A day entry keeps each day flag and its start and end times twice, as edited and
' as loaded, and gets the schedule's day rows through its constructor. Validate checks required
' fields unless MultiEdit is set. It looks for duplicate rows only when the pattern or times
' differ from the loaded values, and records the first failing field in ControlTag. The form's
' Print button shows a menu, and both of its items go through PrintReport.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common

''' <summary>
''' One day/time row of a template, validated against the other rows of the same schedule.
''' </summary>
Public Class FinalExamScheduleTemplateDay

#Region " MEMBER VARIABLES "
    ''' <summary>
    ''' Name of the first field found in error; Validate clears it on each run and it stays empty
    ''' when validation passes.
    ''' </summary>
    Private strControlTag As String

    Private dteStartTime, dteEndTime As Date
    Private dteFinalExamStartTime, dteFinalExamEndTime As Date
    ''' <summary>
    ''' Values as loaded; Validate compares them with the current ones so that an unchanged row is
    ''' not reported as a duplicate of itself.
    ''' </summary>
    Private dteOriginalStartTime, dteOriginalEndTime As Date
    Private blnSecondWeek As Boolean
    ''' <summary>
    ''' The schedule's day rows, supplied by the constructor; Validate filters only a copy of its
    ''' table, so this view is never changed here.
    ''' </summary>
    Private dvwDays As DataView
#End Region

#Region " PROPERTIES "
    Public Property StartTime() As Date
        Get
            Return dteStartTime
        End Get
        Set(value As Date)
            dteStartTime = value
        End Set
    End Property

    Public Property OriginalStartTime() As Date
        Get
            Return dteOriginalStartTime
        End Get
        Set(value As Date)
            dteOriginalStartTime = value
        End Set
    End Property

    Public Property EndTime() As Date
        Get
            Return dteEndTime
        End Get
        Set(value As Date)
            dteEndTime = value
        End Set
    End Property

    Public Property OriginalEndTime() As Date
        Get
            Return dteOriginalEndTime
        End Get
        Set(value As Date)
            dteOriginalEndTime = value
        End Set
    End Property

    Public Property Sunday() As Boolean
        Get
            Return _Sunday
        End Get
        Set(value As Boolean)
            _Sunday = value
        End Set
    End Property

    Public Property Monday() As Boolean
        Get
            Return _Monday
        End Get
        Set(value As Boolean)
            _Monday = value
        End Set
    End Property

    Public Property Tuesday() As Boolean
        Get
            Return _Tuesday
        End Get
        Set(value As Boolean)
            _Tuesday = value
        End Set
    End Property

    Public Property Wednesday() As Boolean
        Get
            Return _Wednesday
        End Get
        Set(value As Boolean)
            _Wednesday = value
        End Set
    End Property

    Public Property Thursday() As Boolean
        Get
            Return _Thursday
        End Get
        Set(value As Boolean)
            _Thursday = value
        End Set
    End Property

    Public Property Friday() As Boolean
        Get
            Return _Friday
        End Get
        Set(value As Boolean)
            _Friday = value
        End Set
    End Property

    Public Property Saturday() As Boolean
        Get
            Return _Saturday
        End Get
        Set(value As Boolean)
            _Saturday = value
        End Set
    End Property

    Public Property OriginalSunday() As Boolean
        Get
            Return _OriginalSunday
        End Get
        Set(value As Boolean)
            _OriginalSunday = value
        End Set
    End Property

    Public Property OriginalMonday() As Boolean
        Get
            Return _OriginalMonday
        End Get
        Set(value As Boolean)
            _OriginalMonday = value
        End Set
    End Property

    Public Property OriginalTuesday() As Boolean
        Get
            Return _OriginalTuesday
        End Get
        Set(value As Boolean)
            _OriginalTuesday = value
        End Set
    End Property

    Public Property OriginalWednesday() As Boolean
        Get
            Return _OriginalWednesday
        End Get
        Set(value As Boolean)
            _OriginalWednesday = value
        End Set
    End Property

    Public Property OriginalThursday() As Boolean
        Get
            Return _OriginalThursday
        End Get
        Set(value As Boolean)
            _OriginalThursday = value
        End Set
    End Property

    Public Property OriginalFriday() As Boolean
        Get
            Return _OriginalFriday
        End Get
        Set(value As Boolean)
            _OriginalFriday = value
        End Set
    End Property

    Public Property OriginalSaturday() As Boolean
        Get
            Return _OriginalSaturday
        End Get
        Set(value As Boolean)
            _OriginalSaturday = value
        End Set
    End Property

    ''' <summary>
    ''' Day of week of the final exam, held here but not used by Validate.
    ''' </summary>
    Public Property FinalExamDayOfWeek() As CampusDayOfWeek
        Get
            Return _FinalExamDayOfWeek
        End Get
        Set(value As CampusDayOfWeek)
            _FinalExamDayOfWeek = value
        End Set
    End Property

    Public Property SecondWeek() As Boolean
        Get
            Return blnSecondWeek
        End Get
        Set(value As Boolean)
            blnSecondWeek = value
        End Set
    End Property

    Public Property FinalExamStartTime() As Date
        Get
            Return dteFinalExamStartTime
        End Get
        Set(value As Date)
            dteFinalExamStartTime = value
        End Set
    End Property

    Public Property FinalExamEndTime() As Date
        Get
            Return dteFinalExamEndTime
        End Get
        Set(value As Date)
            dteFinalExamEndTime = value
        End Set
    End Property

    Public ReadOnly Property ControlTag() As String
        Get
            Return strControlTag
        End Get
    End Property

    ''' <summary>
    ''' When True, Validate skips the required-field checks but still runs the duplicate check.
    ''' </summary>
    Public Property MultiEdit() As Boolean
        Get
            Return _MultiEdit
        End Get
        Set(value As Boolean)
            _MultiEdit = value
        End Set
    End Property

#End Region


#Region " BASE CLASS INTERFACE "

    Private _MultiEdit As Boolean
    Private _Sunday As Boolean
    Private _Monday As Boolean
    Private _Tuesday As Boolean
    Private _Wednesday As Boolean
    Private _Thursday As Boolean
    Private _Friday As Boolean
    Private _Saturday As Boolean
    Private _OriginalSunday As Boolean
    Private _OriginalMonday As Boolean
    Private _OriginalTuesday As Boolean
    Private _OriginalWednesday As Boolean
    Private _OriginalThursday As Boolean
    Private _OriginalFriday As Boolean
    Private _OriginalSaturday As Boolean
    Private _FinalExamDayOfWeek As CampusDayOfWeek
    ''' <summary>
    ''' The view passed here must have a table with Deleted, day-name and [Start Time]/[End Time]
    ''' columns, because Validate filters on them.
    ''' </summary>
    Public Sub New(ByVal dvwSchedule As DataView)
        dvwDays = dvwSchedule
    End Sub

    ''' <summary>
    ''' Returns True only when no errors were collected; otherwise it shows the error list and
    ''' returns the default False, which is also the result when an exception reaches ErrorHandler.
    ''' </summary>
    Public Function Validate() As Boolean
        Try
            Dim objErrorList As New ErrorList
            Dim dvwDuplicates As DataView
            strControlTag = String.Empty
            If Not Me.MultiEdit Then
                ' A pattern with no day checked is rejected; any single day is enough.
                If Not Me.Sunday AndAlso Not Me.Monday AndAlso Not Me.Tuesday AndAlso Not Me.Wednesday AndAlso Not Me.Thursday AndAlso Not Me.Friday AndAlso Not Me.Saturday Then
                    objErrorList.Add("Day Pattern is required.")
                End If
                ValidateFieldDate(CStr(dteStartTime), "Start Time", True, objErrorList)
                ' SetControlTag runs after each field check, so the tag names the first check
                ' after which the list holds errors; a missing day pattern alone therefore tags
                ' "StartTime".
                SetControlTag(objErrorList, "StartTime")
                ValidateFieldDate(CStr(dteEndTime), "End Time", True, objErrorList)
                SetControlTag(objErrorList, "EndTime")
                ValidateFieldDate(CStr(dteFinalExamStartTime), "Final Exam Start Time", True, objErrorList)
                SetControlTag(objErrorList, "FinalExamStartTime")
                ValidateFieldDate(CStr(dteFinalExamEndTime), "Final Exam End Time", True, objErrorList)
                SetControlTag(objErrorList, "FinalExamEndTime")
            End If

            ' The table is copied so that setting RowFilter cannot change what the caller's view
            ' shows.
            dvwDuplicates = New DataView(dvwDays.Table.Copy)
            ' The search runs only if a day flag or a time changed. For example, a row loaded as
            ' Monday 9:00–10:00 and left unchanged is skipped, but changing it to Tuesday looks
            ' for live Tuesday-only rows at 9:00–10:00.
            If Me.OriginalSunday <> Me.Sunday OrElse Me.OriginalMonday <> Me.Monday OrElse Me.OriginalTuesday <> Me.Tuesday OrElse Me.OriginalWednesday <> Me.Wednesday OrElse Me.OriginalThursday <> Me.Thursday OrElse Me.OriginalFriday <> Me.Friday OrElse Me.OriginalSaturday <> Me.Saturday OrElse Me.dteStartTime <> Me.OriginalStartTime OrElse Me.dteEndTime <> Me.OriginalEndTime Then
                ' Each flag becomes 1 or 0, and the times are compared as quoted text in the
                ' Date's default string form; rows with Deleted other than 0 are ignored.
                dvwDuplicates.RowFilter = "Deleted = 0 AND Sunday = " & IIf(Me.Sunday, 1, 0) & " AND Monday = " & IIf(Me.Monday, 1, 0) & "AND Tuesday = " & IIf(Me.Tuesday, 1, 0) & " AND Wednesday = " & IIf(Me.Wednesday, 1, 0) & " AND Thursday = " & IIf(Me.Thursday, 1, 0) & " AND Friday = " & IIf(Me.Friday, 1, 0) & " AND Saturday = " & IIf(Me.Saturday, 1, 0) & " AND [Start Time] = '" & Me.dteStartTime & "' AND [End Time] = '" & Me.dteEndTime & "'"
                If dvwDuplicates.Count > 0 Then
                    ' The message shows the pattern and times in the user's time format, so the
                    ' user can see which combination clashes.
                    objErrorList.Add("Day/Time combination '" & GetCampusDaysOfWeek(Me.Sunday, Me.Monday, Me.Tuesday, Me.Wednesday, Me.Thursday, Me.Friday, Me.Saturday) & " " & Format(Me.dteStartTime, TELLERAUser.FormatTime) & " - " & Format(Me.dteEndTime, TELLERAUser.FormatTime) & "' is already in use.")
                    ' Tags "Days" only if no earlier check has set the tag.
                    SetControlTag(objErrorList, "Days")
                End If
            End If
            ' Only the filtered copy is disposed; dvwDays is still needed for later calls.
            dvwDuplicates.Dispose()
            dvwDuplicates = Nothing

            ' All collected messages are shown together, not only the first.
            If objErrorList.ErrorsExist Then
                objErrorList.Show()
            Else
                Return True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Function

    ''' <summary>
    ''' Sets the tag only once per Validate run and only after an error exists, so later checks
    ''' cannot overwrite the first failing field.
    ''' </summary>
    Private Sub SetControlTag(ByVal objErrorList As ErrorList, ByVal strTag As String)
        If Me.strControlTag = String.Empty AndAlso objErrorList.ErrorsExist Then
            Me.strControlTag = strTag
        End If
    End Sub

#End Region

End Class

''' <summary>
''' Browse list of final exam schedule templates, built on the shared BrowseForm behaviour.
''' </summary>
Public Class frmFinalExamScheduleTemplateBrowse
    Inherits BrowseForm 

#Region "Event Handlers"
    ''' <summary>
    ''' Prints the layout expected for importing templates.
    ''' </summary>
    Private Sub ImportFormatToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportFormatToolStripMenuItem.Click
        Dim rpt As New rptImportFormat()
        rpt.FormatType = ImportFormatType.FinalExamScheduleTemplate
        PrintReport(rpt, "Import Format")
    End Sub

    ''' <summary>
    ''' Prints the template list together with each template's days.
    ''' </summary>
    Private Sub ListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListToolStripMenuItem.Click
        Dim rpt As New rptFinalExamScheduleTemplates()
        PrintReport(rpt, "List")  
    End Sub
#End Region

#Region " METHODS "
    ''' <summary>
    ''' Replaces direct printing with a menu shown just below the Print button, so the user picks
    ''' between the list and the import format reports.
    ''' </summary>
    Protected Overrides Sub Print() 
        Me.ctxPrint.Show(Me, New Point(Me.btnPrint.Left, Me.btnPrint.Top + Me.btnPrint.Height))
    End Sub

    ''' <summary>
    ''' The base setup runs first, then this form sets its object type, project, list title and
    ''' hidden view options.
    ''' </summary>
    Protected Overrides Sub SetObjects() 
        MyBase.SetObjects()
        Me.TELLERAObject = New FinalExamScheduleTemplate
        Me.Project = BrowseProject.FinalExamScheduleTemplate
        Me.ListType = "Final Exam Schedule Templates"
        Me.HideViewOptions = True
    End Sub

    Protected Overrides Sub SetLabels() 
        MyBase.SetLabels()
    End Sub
    
    ''' <summary>
    ''' Starts from a fresh template object and opens the edit form only when the base EditItem
    ''' returns True.
    ''' </summary>
    Protected Overrides Function EditItem() As Boolean 
        Me.TELLERAObject = New FinalExamScheduleTemplate()
        If MyBase.EditItem Then
            OpenItem(New frmFinalExamScheduleTemplateEdit(DirectCast(Me.TELLERAObject, FinalExamScheduleTemplate)))
        End If
    End Function

    ''' <summary>
    ''' Loads the new object with 0 before opening the edit form; a failure goes to ErrorHandler and
    ''' no form opens.
    ''' </summary>
    Protected Overrides Sub NewItem() 
        Try
            Me.TELLERAObject = New FinalExamScheduleTemplate()
            Me.TELLERAObject.Load(0)
            OpenItem(New frmFinalExamScheduleTemplateEdit(DirectCast(Me.TELLERAObject, FinalExamScheduleTemplate)))
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rows come from the campus template list called with False and are sorted by Description.
    ''' </summary>
    Protected Overrides Function GetListData() As DataView 
        Dim dvwData As DataView
        dvwData = List.CampusFinalExamScheduleTemplates(False)
        dvwData.Sort = "Description"
        Return dvwData
    End Function
#End Region

    ''' <summary>
    ''' strType picks the data source; any value other than "List" or "Import Format" runs the
    ''' report with the data source left as it was. The Finally block resets the cursor even when
    ''' the report fails.
    ''' </summary>
    Private Sub PrintReport(ByVal rpt As DataDynamics.ActiveReports.ActiveReport, ByVal strType As String) 
        Try
            Me.Report = rpt
            Select Case strType
                Case "List"
                    Me.ReportDataSource = ReportData.CampusFinalExamScheduleTemplates
                    ' The list report also needs the template day rows, which are passed through
                    ' its Days property as well as the main data source.
                    CType(Me.Report, rptFinalExamScheduleTemplates).Days = ReportData.CampusFinalExamScheduleTemplateDays
                Case "Import Format"
                    Me.ReportDataSource = ImportFormatData(ImportFormatType.FinalExamScheduleTemplate)
            End Select
            Me.RunReport()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
End Class
