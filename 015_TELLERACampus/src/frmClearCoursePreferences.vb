' A dialog shows a set of campus course dates, lets the user drop some of them, and then clears
' all preferences for the dates that remain. The list passed to the constructor is shared with the
' caller and is changed in place. The flag says whether that list already holds course date IDs.
' On load, FillCourses fills the grid and, if needed, swaps the list contents for the course date
' IDs shown in the grid. Remove narrows the list and refills the grid. OK turns the list into XML,
' checks it for cross-listed dates, and confirms with the user before running the clear procedure.
Imports System.Collections.Generic
Imports System.Data.SqlClient
Imports System.Drawing
Imports System.Data
Imports System.Linq
Imports System.Windows.Forms
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables

Public Class frmClearCoursePreferences
#Region " Data Members "
    ''' <summary>
    ''' Working set of IDs that Remove and OK act on. After the first FillCourses it always holds
    ''' course date IDs.
    ''' </summary>
    Private gCourses As List(Of Integer)
    Private blnCourseDates As Boolean
#End Region 'Data Members

#Region " Constructor "
    Public Sub New(ByVal gCourseList As List(Of Integer), ByVal blnListOfCourseDates As Boolean)
        InitializeComponent()
        gCourses = gCourseList
        blnCourseDates = blnListOfCourseDates
    End Sub

#End Region 'Constructor

#Region " Base Form Events "
    Private Sub frmClearCoursePreferences_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        FillForm()
    End Sub 'frmClearCoursePreferences_Load

#End Region 'Base Form Events

#Region " Control Events "
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub 'btnCancel_Click

    Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemove.Click
        RemoveCampusCourseDates()
    End Sub 'btnRemove_Click

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ClearPreferences()
    End Sub 'btnOK_Click
#End Region 'Control Events

#Region " Private Methods "

    Private Sub FillForm()
        Try
            dgvCourses.DateFormat = TELLERAUser.FormatDateShortPlusDay
            dgvCourses.TimeFormat = TELLERAUser.FormatTime

            FillCourses()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub 'FillForm

    Private Sub FillCourses()
        Try
            dgvCourses.DataSource = List.CampusCourseDates(gCourses, blnCourseDates)
            If Not blnCourseDates Then
                ' The list was not yet course date IDs, so it is rebuilt from the ID cell of each
                ' grid row.
                gCourses.Clear()
                For Each row As DataGridViewRow In dgvCourses.Rows
                    gCourses.Add(CInt(row.Cells(dgvCourses.ColumnsVisible).Value))
                Next
                ' Setting the flag means refills after Remove treat the list as course date IDs
                ' and do not rebuild it again.
                blnCourseDates = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub 'FillCourses

    Private Sub RemoveCampusCourseDates()
        Try
            For Each row As DataGridViewRow In dgvCourses.SelectedRows
                ' List.Remove drops only the first matching entry and does nothing if the ID is
                ' absent. The grid is then refilled from the reduced list.
                gCourses.Remove(CInt(row.Cells(dgvCourses.ColumnsVisible).Value))
            Next
            FillCourses()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub 'RemoveCampusCourseDates

    Private Function GetCourseDates() As String

        Dim dsCourses As New DataSet("CourseDates")
        Dim dtCourses As DataTable = dsCourses.Tables.Add("Data")
        ' Attribute mapping writes each row as an element with an ID attribute. For example, IDs 5
        ' and 9 give <CourseDates><Data ID="5" /><Data ID="9" /></CourseDates>.
        dtCourses.Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
        Dim drCourse As DataRow

        For Each ID As Integer In gCourses
            drCourse = dtCourses.NewRow
            drCourse("ID") = ID
            dtCourses.Rows.Add(drCourse)
        Next ID

        Return dsCourses.GetXml

    End Function 'GetCourseDates

    Private Sub ClearPreferences()

        Try
            Dim sql As New DataAccessComponent
            Dim sqlParams As SqlParameterCollection = sql.ParameterCollection

            sqlParams.Add("@CourseDatesList", SqlDbType.Xml).Value = GetCourseDates()
            Dim view As DataView = sql.Retrieve("tellera_CAM_List_CrossListDates", "Selected DESC, [Start Date], [Start Time], Location", sqlParams)

            If view.Count > 0 Then
                Dim frmPrompt As New frmCrossListDates(view)
                ' Cancelling here leaves the method before any preferences are removed.
                If frmPrompt.ShowDialog(Me.MdiParent) = DialogResult.Cancel Then
                    frmPrompt.Dispose()
                    Exit Sub
                End If

                ' The same parameter collection is reused. Without clearing it, @CourseDatesList
                ' would be added a second time further down.
                sqlParams.Clear()

                ' Passes the cross-list choices made in the prompt along with the clear call.
                sqlParams.Add("@CrossListDatesList", SqlDbType.Xml).Value = frmPrompt.CrossListDates
                frmPrompt.Dispose()
                frmPrompt = Nothing
            Else
                sqlParams.Clear()
            End If

            ' Answering No exits without running the clear procedure.
            If MessageBox.Show("ALL Preferences that exist for the selected Course Dates will be removed. Is it OK to continue?", "Clear Preferences", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If

            sqlParams.Add("@CourseDatesList", SqlDbType.Xml).Value = GetCourseDates()
            sqlParams.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name

            sql.Execute("tellera_CAM_ClearPreferences", sqlParams)

            MessageBox.Show("Preferences have been cleared successfully.", "Clear Preferences", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' The dialog closes only after the clear succeeds. On an error it stays open through
            ' ErrorHandler.
            Close()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub 'ClearPreferences
#End Region 'Private Methods
End Class
