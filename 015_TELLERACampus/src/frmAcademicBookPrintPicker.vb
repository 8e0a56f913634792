' A dialog where the user ticks rooms or instructors from a supplied list and picks a print time
' window. The caller sets Instructors, SelectedID and Items before showing it. On load, the form
' copies the list into its grid, pre-ticks the row matching SelectedID and restores the user's
' last print times. OK checks the times, saves them to the user settings, works out the span in
' hours and collects the ticked IDs. It closes with DialogResult.OK only when at least one row is
' ticked, after which callers read SelectedItems, Hours and StartHour.
Imports System.Collections.Generic
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals

Public Class frmAcademicBookPrintPicker
    Dim blnInstructors As Boolean
    Dim intSelectedID As Integer
    Dim dvwItems As DataView
    ''' <summary>
    ''' IDs of the ticked rows, rebuilt from scratch on each OK click.
    ''' </summary>
    Dim gintItems As New List(Of Integer)
    ''' <summary>
    ''' Hours from start to end time, wrapping past midnight and capped at 24.
    ''' </summary>
    Dim intHours As Integer
    Public WriteOnly Property Instructors() As Boolean
        Set(ByVal value As Boolean)
            blnInstructors = value
        End Set
    End Property
    Public WriteOnly Property SelectedID() As Integer
        Set(ByVal value As Integer)
            intSelectedID = value
        End Set
    End Property
    Public WriteOnly Property Items() As DataView
        Set(ByVal value As DataView)
            dvwItems = value
        End Set
    End Property
    Public ReadOnly Property SelectedItems() As List(Of Integer)
        Get
            Return gintItems
        End Get
    End Property
    Public ReadOnly Property Hours() As Integer
        Get
            Return intHours
        End Get
    End Property
    Public ReadOnly Property StartHour() As Integer
        Get
            ' Read live from the picker, so only the hour is returned and any minutes are dropped.
            Return timStartTime.TimeSelected.Hour
        End Get
    End Property
    Private Sub frmAcademicBookPrintPicker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        PickItems()
    End Sub
    Private Sub btnUnselectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnselectAll.Click
        UnselectAllRooms()
    End Sub
    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        SelectAllRooms()
    End Sub
    Private Sub FillForm()
        Try
            If blnInstructors Then
                Me.Text = "Instructors"
                dgvPicker.ColumnsVisible = 2
            Else
                Me.Text = TELLERASettings.RoomTitlePlural
                dgvPicker.ColumnsVisible = 3
            End If

            ' The grid is bound to a copy of the table, so ticking rows never changes the caller's
            ' table. A new view starts unfiltered and unsorted, so the caller's filter and sort
            ' are reapplied.
            Dim dvwDetail As New DataView(dvwItems.Table.Copy)
            dvwDetail.RowFilter = dvwItems.RowFilter
            dvwDetail.Sort = dvwItems.Sort
            dgvPicker.DataSource = dvwDetail

            'Select Current Item
            For Each dgr As DataGridViewRow In dgvPicker.Rows
                ' Only the first row whose ID matches is ticked.
                If dgr.Cells("ID").Value = intSelectedID Then
                    dgr.Cells("Checked").Value = True
                    Exit For
                End If
            Next
            ' Column 1 is relabelled with the singular name to match the form title.
            If Not blnInstructors Then dgvPicker.Columns(1).HeaderText = TELLERASettings.RoomTitleSingular Else dgvPicker.Columns(1).HeaderText = "Instructor"

            'Times
            timStartTime.TimeSelected = TELLERAUser.AcademicBookPrintStartTime
            timEndTime.TimeSelected = TELLERAUser.AcademicBookPrintEndTime
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub PickItems()
        Try
            'Required Fields
            If timStartTime.TimeSelected = CDate(Nothing) OrElse timStartTime.TimeSelected = #12/30/1899# Then timStartTime.Focus() : Throw New Exception("Start Time is required.", TELLERAException)
            If timEndTime.TimeSelected = CDate(Nothing) OrElse timEndTime.TimeSelected = #12/30/1899# Then timEndTime.Focus() : Throw New Exception("End Time is required.", TELLERAException)

            'Start Hour
            If timStartTime.TimeSelected.Hour < TELLERAUser.AcademicBookStartHour Then timStartTime.Focus() : Throw New Exception("Start Time must be " & Format(DateSerial(1900, 1, 1).AddHours(TELLERAUser.AcademicBookStartHour), TELLERAUser.FormatTime) & " or later due to the Academic Book Start Hour.", TELLERAException)
            ' The times are saved before items are checked, so they persist even if the selection
            ' check below fails.
            TELLERAUser.AcademicBookPrintStartTime = timStartTime.TimeSelected
            TELLERAUser.AcademicBookPrintEndTime = timEndTime.TimeSelected
            ' An end time at or before the start is treated as the next day. For example, 22:00 to
            ' 02:00 gives 4 hours, and equal times give 24.
            If timEndTime.TimeSelected <= timStartTime.TimeSelected Then intHours = DateDiff(DateInterval.Hour, timStartTime.TimeSelected, DateAdd(DateInterval.Day, 1, timEndTime.TimeSelected)) Else intHours = DateDiff(DateInterval.Hour, timStartTime.TimeSelected, timEndTime.TimeSelected)
            If intHours > 24 Then intHours = 24

            gintItems.Clear()
            Dim blnSelected As Boolean
            For Each dgr As DataGridViewRow In dgvPicker.Rows
                ' EditedFormattedValue catches a checkbox the user has just clicked but not yet
                ' committed.
                If dgr.Cells("Checked").EditedFormattedValue Then
                    gintItems.Add(dgr.Cells("ID").Value)
                    blnSelected = True
                End If
            Next
            ' With nothing ticked, the form stays open and SelectedItems is left empty.
            If Not blnSelected Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub SelectAllRooms()
        Try
            ' Clearing the current cell ends any pending edit, so the checkbox being edited also
            ' shows the new value.
            dgvPicker.CurrentCell = Nothing
            For Each dgr As DataGridViewRow In dgvPicker.Rows
                dgr.Cells("Checked").Value = True
            Next
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub UnselectAllRooms()
        Try
            dgvPicker.CurrentCell = Nothing
            For Each dgr As DataGridViewRow In dgvPicker.Rows
                dgr.Cells("Checked").Value = False
            Next
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
End Class
