' A dialog that applies one set of final exam settings to a list of course date IDs given to its
' constructor. On load it puts the configured room title into its labels and clears any room
' choice. On first activation it fills the course grid, which may rebuild the ID list from the
' grid's rows. The check boxes depend on each other through their change handlers. OK validates
' the special exam fields, looks up cross-listed dates and lets the user pick among them, asks
' before overwriting, then runs the save procedure and closes.
Imports System.Data
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Classes
Imports TELLERA.Common.Enums
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Comparers
Imports TELLERA.Common.BaseObjects

Public Class frmSetCourseFinalExamSettings

#Region "Form Variables"

    ''' <summary>
    ''' Building of the picked exam room, or -1 after a reset; it can be given to the room picker as
    ''' its starting building.
    ''' </summary>
    Private intFinalExamBuildingID As Integer
    Private intFinalExamRoomID As Integer
    Private intDomainID As Integer
    ''' <summary>
    ''' The caller's list object itself, not a copy, so removals and the rebuild in FillCourses also
    ''' change the caller's list.
    ''' </summary>
    Private gCourses As List(Of Integer)
    ''' <summary>
    ''' Passed to List.CampusCourseDates; when False, FillCourses rebuilds gCourses from the grid
    ''' and then sets it True, so the rebuild runs only once.
    ''' </summary>
    Private blnCourseDates As Boolean

#End Region

#Region "Form Events"

    Private Sub frmSetCourseFinalExamSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub
    Private Sub frmSetCourseFinalExamSettings_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Activated
        ' A Static local keeps its value between calls, so the grid fills only on the first
        ' activation and not each time focus comes back, such as after the room picker closes.
        Static da As Boolean
        Try
            If da Then Return
            da = True
            'fill form
            FillCourses()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SaveFinalExamSettings()
    End Sub
    Private Sub btnFinalExamSearchRoom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFinalExamSearchRoom.Click
        GetFinalExamRoom()
    End Sub
    Private Sub chkFinalExamNotRequired_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkFinalExamNotRequired.CheckedChanged
        Try
            ' Not required: the load factor goes back to 1, the room is cleared and the options
            ' are unchecked, so the save sends False for each of them.
            If chkFinalExamNotRequired.Checked Then
                numFinalExamLoadFactor.Value = 1
                ResetFinalExamRoom()
                gbFinalExamSettings.Enabled = False
                chkCommonExamRoom.Checked = False
                ' Unchecking this runs chkSpecialExam_CheckedChanged, which also clears the
                ' special date and times.
                chkSpecialExam.Checked = False
                chkFinalExamRequireCurrentRoom.Checked = False
            Else
                gbFinalExamSettings.Enabled = True
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub btnResetFinalExamRoom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnResetFinalExamRoom.Click
        ResetFinalExamRoom()
    End Sub
    Private Sub chkSpecialExam_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkSpecialExam.CheckedChanged
        Try
            If chkSpecialExam.Checked Then
                gbSpecialExamSettings.Enabled = True
            Else
                ' Clearing the values stops stale entries from showing, since the save sends the
                ' special exam values only when the box is checked.
                calSpecialExamDate.DateSelected = Nothing
                timSpecialExamStartTime.TimeSelected = Nothing
                timSpecialExamEndTime.TimeSelected = Nothing
                gbSpecialExamSettings.Enabled = False
            End If
            
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        RemoveCampusCourseDates()
    End Sub
    Private Sub chkFinalExamRequireCurrentRoom_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkFinalExamRequireCurrentRoom.CheckedChanged
        Try
            ' Requiring the current room rules out a picked room, so the search button is disabled
            ' and the room goes back to -1.
            If chkFinalExamRequireCurrentRoom.Checked Then
                btnFinalExamSearchRoom.Enabled = False
                ResetFinalExamRoom()
            Else
                btnFinalExamSearchRoom.Enabled = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub chkCommonExamRoom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCommonExamRoom.CheckedChanged
        SetCommonExamRoom()
    End Sub

#End Region

#Region "Constructors"

    ''' <summary>
    ''' intDomain is later passed to the room picker; blnListOfCourseDates sets how FillCourses
    ''' loads and treats gCourseList.
    ''' </summary>
    Public Sub New(ByVal intDomain As Integer, ByVal gCourseList As List(Of Integer), ByVal blnListOfCourseDates As Boolean)

        'required
        Me.InitializeComponent()

        'save parameter settings
        Me.intDomainID = intDomain
        Me.gCourses = gCourseList
        Me.blnCourseDates = blnListOfCourseDates

    End Sub

#End Region

#Region "Form Manipulation Methods"

    ''' <summary>
    ''' Runs on Load, before Activated fills the grid, so the form starts with no room preference.
    ''' </summary>
    Private Sub FillForm()

        Try

            'set common labels
            lblFinalExamRoom.Text = Variables.TELLERASettings.RoomTitleSingular & " Required:"
            chkFinalExamRequireCurrentRoom.Text = "Require Current " & Variables.TELLERASettings.RoomTitleSingular & ":"
            chkCommonExamRoom.Text = "Common Exam " & Variables.TELLERASettings.RoomTitleSingular & ":"
            lblCommonExamRoom.Text = "(Final Exams for ALL Selected Course Dates are to be in the same " & _
                                     Variables.TELLERASettings.RoomTitleSingular & ")"

            'reset final exam room
            ResetFinalExamRoom()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Each validation failure moves focus to the missing field and throws with
    ''' Variables.TELLERAException attached; ErrorHandler catches it, so nothing is saved and the
    ''' form stays open.
    ''' </summary>
    Private Sub SaveFinalExamSettings()

        Try

            'make sure date is OK
            If chkSpecialExam.Checked Then

                'verify all the special exam fields are filled in - start time and end time
                If calSpecialExamDate.DateSelected = Nothing Then
                    'focus on control
                    calSpecialExamDate.Focus()
                    'throw error
                    Throw New Exception("Date is required.", Variables.TELLERAException)

                ElseIf timSpecialExamStartTime.TimeSelected = Nothing OrElse _
                       timSpecialExamStartTime.TimeSelected = #1/2/1900# Then
                    'focus on control
                    timSpecialExamStartTime.Focus()
                    'throw error
                    Throw New Exception("Start Time is required.", Variables.TELLERAException)

                ElseIf timSpecialExamEndTime.TimeSelected = Nothing OrElse _
                       timSpecialExamEndTime.TimeSelected = #1/2/1900# Then
                    'focus on control
                    timSpecialExamEndTime.Focus()
                    'throw error
                    Throw New Exception("End Time is required.", Variables.TELLERAException)

                End If

            End If

            'get a data access handle
            Dim dac As New DataAccessComponent()
            'create parameter
            Dim oParams As SqlParameterCollection = dac.ParameterCollection
            ' The selected IDs as XML, used only to look up cross-listed dates; the rows are
            ' sorted with the selected ones first.
            oParams.Add("@CourseDatesList", SqlDbType.NVarChar).Value = GetCourseDates()
            'create table adapter
            Dim dv As DataView = dac.Retrieve("tellera_CAM_List_CrossListDates", "Selected DESC, [Start Date], [Start Time], Location", oParams)

            'verify whether there are cross-courses setup
            If dv.Count > 0 Then

                'launch form to select the cross-course dates that also should be setup
                Dim frm As New frmCrossListDates(dv)
                'make sure we have true results from user
                If frm.ShowDialog(Me.MdiParent) = DialogResult.Cancel Then
                    ' Cancelling the cross-list dialog ends the whole save, and nothing is
                    ' written.
                    frm.Dispose()
                    Return
                End If
                'select ones that are OK to change
                oParams.Clear()
                ' The user's cross-list choice replaces the lookup parameter. The collection is
                ' reused for the save, so Clear stops @CourseDatesList from being added twice.
                oParams.Add("@CrossListDatesList", SqlDbType.Xml).Value = frm.CrossListDates
                'cleanup
                frm.Dispose()
                frm = Nothing
            Else
                'clear parameters
                oParams.Clear()
            End If

            'verify user wants to continue processing since we are over writing all resource prefs
            If MessageBox.Show("Any Final Exam Settings that exist for the selected Course Dates will be overwritten. " & _
                               "Is it OK to continue?", "Set Final Exam Settings", MessageBoxButtons.YesNo, _
                                MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Return


            ' The same course date XML, now typed as Xml for the save procedure.
            oParams.Add("@CourseDatesList", SqlDbType.Xml).Value = GetCourseDates()
            'final exam setting
            oParams.Add("@FinalExamNotRequired", SqlDbType.Bit).Value = chkFinalExamNotRequired.Checked
            ' Money holds the decimal load factor, such as 1.5, without rounding.
            oParams.Add("@FinalExamLoadFactor", SqlDbType.Money).Value = numFinalExamLoadFactor.Value
            ' -1 here means no room preference.
            oParams.Add("@FinalExamRoomID", SqlDbType.Int).Value = intFinalExamRoomID
            oParams.Add("@SpecialExam", SqlDbType.Bit).Value = chkSpecialExam.Checked
            oParams.Add("@CommonRoom", SqlDbType.Bit).Value = chkCommonExamRoom.Checked
            oParams.Add("@FinalExamRequireCurrentRoom", SqlDbType.Bit).Value = chkFinalExamRequireCurrentRoom.Checked

            'special exam settings
            If chkSpecialExam.Checked Then
                ' Added only for a special exam; otherwise these parameters are left out of the
                ' call.
                oParams.Add("@SpecialExamDate", SqlDbType.DateTime).Value = calSpecialExamDate.DateSelected
                oParams.Add("@SpecialExamStartTime", SqlDbType.DateTime).Value = timSpecialExamStartTime.TimeSelected
                oParams.Add("@SpecialExamEndTime", SqlDbType.DateTime).Value = timSpecialExamEndTime.TimeSelected
            End If
            'current user - only save this value once
            oParams.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            ' The user's name and ID are sent with the save.
            oParams.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            'create sp
            dac.Execute("tellera_CAM_SetFinalExamSettings", oParams)

            'notify user
            MessageBox.Show("Final Exam Settings have been set successfully.", "Set Final Exam Settings", MessageBoxButtons.OK, MessageBoxIcon.Information)

            'close form
            Me.Close()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Removes the ID of each selected row, read from the cell at index dgvCourses.ColumnsVisible.
    ''' The refill then runs the common-room rule again: for example, going from two rows to one
    ''' unchecks and disables Common Exam Room.
    ''' </summary>
    Private Sub RemoveCampusCourseDates()

        Try
            'course dates to be removed
            For Each oRow As DataGridViewRow In dgvCourses.SelectedRows
                gCourses.Remove(CInt(oRow.Cells(dgvCourses.ColumnsVisible).Value))
            Next
            'refill curriculum
            FillCourses()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Builds the XML used by both procedure calls. For gCourses {5, 9} it returns
    ''' &lt;CourseDates&gt;&lt;Data ID="5" /&gt;&lt;Data ID="9" /&gt;&lt;/CourseDates&gt;.
    ''' </summary>
    Private Function GetCourseDates() As String

        'final output
        Dim dsCourseDates As New DataSet("CourseDates")
        Dim dtCourseDates As DataTable = dsCourseDates.Tables.Add("Data")
        ' Attribute mapping makes each ID an attribute of its Data element rather than a child
        ' element.
        dtCourseDates.Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
        Dim drCourse As DataRow

        'loop thru collection
        For Each intCourse As Integer In gCourses
            'new row course
            drCourse = dtCourseDates.NewRow()
            drCourse.Item("ID") = intCourse
            'add row
            dtCourseDates.Rows.Add(drCourse)
        Next

        'return to user
        Return dsCourseDates.GetXml

    End Function
    ''' <summary>
    ''' Called on first activation and after each removal. It binds the grid and keeps gCourses in
    ''' step with the grid's rows.
    ''' </summary>
    Private Sub FillCourses()

        Try
            'fill selected course dates
            dgvCourses.DataSource = List.CampusCourseDates(gCourses, blnCourseDates)
            'clear out courses so only those selected get moved to the collection
            If Not blnCourseDates Then
                gCourses.Clear()
                ' After the first load, gCourses holds exactly the IDs of the rows shown in the
                ' grid, which is what the save sends.
                For Each oRow As DataGridViewRow In dgvCourses.Rows
                    gCourses.Add(CInt(oRow.Cells(dgvCourses.ColumnsVisible).Value))
                Next
                blnCourseDates = True
            End If
            'verify at least 2 courses are selected
            If CType(dgvCourses.DataSource, DataView).Count <= 1 Then
                chkCommonExamRoom.Checked = False
                chkCommonExamRoom.Enabled = False
                lblCommonExamRoom.Enabled = False
            Else
                chkCommonExamRoom.Enabled = True
                lblCommonExamRoom.Enabled = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Opens the room picker with the domain and a building; on OK it stores the room and building
    ''' IDs and shows "Building Room". On Cancel the current choice stays as it is.
    ''' </summary>
    Private Sub GetFinalExamRoom()

        Try
            'determine building search value
            Dim intBuildingID As Integer = -1
            If intFinalExamRoomID <> 0 Then intBuildingID = intFinalExamBuildingID
            'get division starting node
            Dim frm As New frmAcademicRoomPicker(intDomainID, intBuildingID)
            'verify rooming information
            If frm.ShowDialog(Me.MdiParent) = DialogResult.OK Then
                'populate description and ID
                intFinalExamRoomID = frm.RoomID
                intFinalExamBuildingID = frm.BuildingID
                txtFinalExamRoomDescription.Text = frm.Building & " " & frm.Room
            End If
            'clean up
            frm.Dispose()
            frm = Nothing

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Shared by FillForm, the reset button and the not-required and require-current-room handlers.
    ''' </summary>
    Private Sub ResetFinalExamRoom()

        Try
            'reset room
            intFinalExamRoomID = -1
            intFinalExamBuildingID = -1
            'reset textbox
            txtFinalExamRoomDescription.Text = "(no preference)"
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Common room and require current room exclude each other. When the grid rows differ in days
    ''' or times, a special exam is turned on and locked, so a single date and time applies to all
    ''' selected course dates.
    ''' </summary>
    Private Sub SetCommonExamRoom()

        Try
            'verify checked
            If chkCommonExamRoom.Checked Then
                'set value
                chkFinalExamRequireCurrentRoom.Checked = False
                chkFinalExamRequireCurrentRoom.Enabled = False
                'see if different date patterns exist to force the special exam time
                If DifferentDatePatterns() Then
                    'set exam
                    chkSpecialExam.Checked = True
                    chkSpecialExam.Enabled = False
                Else
                    chkSpecialExam.Enabled = True
                End If
            Else
                chkFinalExamRequireCurrentRoom.Enabled = True
                ' Unchecking unlocks both options but leaves them checked or unchecked as they
                ' were.
                chkSpecialExam.Enabled = True
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Compares each grid row with the first row's Days, Start Time and End Time and returns True
    ''' at the first difference. For example, rows MWF 9:00–9:50 and TR 9:00–10:15 give True. A
    ''' single row, or rows that all match, give False.
    ''' </summary>
    Private Function DifferentDatePatterns() As Boolean

        Dim strDays As String = String.Empty
        Dim datStartTime As Date = Nothing
        Dim datEndTime As Date = Nothing

        For Each oRow As DataGridViewRow In dgvCourses.Rows
            If strDays = String.Empty Then
                'hold compare value
                strDays = oRow.Cells("Days").Value
                datStartTime = oRow.Cells("Start Time").Value
                datEndTime = oRow.Cells("End Time").Value
            ElseIf oRow.Cells("Days").Value <> strDays OrElse _
                oRow.Cells("Start Time").Value <> datStartTime OrElse _
                oRow.Cells("End Time").Value <> datEndTime Then
                'return early
                Return True
            End If
        Next

        'made it through without any date discrepancies
        Return False

    End Function

#End Region

End Class
