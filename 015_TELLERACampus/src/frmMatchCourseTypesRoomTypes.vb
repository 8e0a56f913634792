Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables

Partial Public Class frmMatchCourseTypesRoomTypes

#Region " Variables "

    ' This is the dataview used to store items
    Private dvwItems As DataView

    ' This is the item id match saved is tied to
    Private intMatchID As Integer

    ' This keeps track of the matching type
    Private intMode As MatchMode

#End Region

#Region " Enums "

    Private Enum MatchMode
        CourseType
        RoomType
    End Enum

#End Region

#Region " Form Functions "

    ''' <summary>
    ''' Fire up this form
    ''' </summary>
    Private Sub frmMatchCourseTypesRoomTypes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Not much is done upon load, just call the fill form function
        FillForm()

    End Sub

    ''' <summary>
    ''' Dispose of this form
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click

        ' Save off all items in the dataview before closing the form
        SaveMatches()
        ' Close always saves first, so the current selected list is written for the current course
        ' or room type even if nothing was moved.
        Me.Close()

    End Sub

#End Region

#Region " Utility Functions "

    ''' <summary>
    ''' Moves all items to the available list
    ''' </summary>
    Private Sub btnRemoveAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click

        ' Simply call the MoveItems function and send it the right code
        MoveItems(Constants.ListAction.RemoveAll)

    End Sub

    ''' <summary>
    ''' Moves selected items to the available list
    ''' </summary>
    Private Sub btnRemoveSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveSelected.Click, dgvSelected.DoubleClick

        ' Simply call the MoveItems function and send it the right code
        MoveItems(Constants.ListAction.Remove)

    End Sub

    ''' <summary>
    ''' Moves selected items to the selected list
    ''' </summary>
    Private Sub btnAddSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddSelected.Click, dgvAvailable.DoubleClick

        ' Simply call the MoveItems function and send it the right code
        MoveItems(Constants.ListAction.Add)

    End Sub

    ''' <summary>
    ''' Moves all items to the selected list
    ''' </summary>
    Private Sub btnAddAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddAll.Click

        ' Simply call the MoveItems function and send it the right code
        MoveItems(Constants.ListAction.AddAll)

    End Sub

    ''' <summary>
    ''' Re-enables or disables buttons depending if there are any selected
    ''' items in the listbox
    ''' </summary>
    Private Sub dgvAvailable_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvSelected.SelectionChanged, dgvAvailable.SelectionChanged

        ' Set the buttons
        ButtonControl()

    End Sub

    ''' <summary>
    ''' Changes the drowdown selection 
    ''' </summary>
    Private Sub cboMatchType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMatchType.SelectionChangeCommitted, cboMatchType.SelectedValueValidated

        ' The save must run before intMatchID is updated, otherwise the selected list of the
        ' previous item would be written against the newly picked ID.
        Try

            ' Save the matches beforehand
            SaveMatches()

            ' First check if the combobox selection is nothing - if so, set it to 0
            If cboMatchType.CheckValueSelected = Constants.EMSIDNothing Then cboMatchType.SelectedIndex = 0

            ' Get the selected item id
            intMatchID = cboMatchType.CheckValueSelected

            ' Get the items 
            GetCourseTypesRoomTypes()

            ' Fill the listboxes
            SetListBoxes()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fill the form
    ''' </summary>
    Private Sub FillForm()

        Try
            ' The room title comes from settings at run time, so this replaces the caption set in
            ' the designer.
            Me.Text = "Match Course Types/" & TELLERASettings.RoomTitleSingular & " Types"
            rdoRoomType.Text = TELLERASettings.RoomTitleSingular & " Type"
            ' The designer leaves both buttons unchecked, so checking this one raises
            ' CheckedChanged, which runs SetMatchMode and fills the combo box and both lists.
            rdoCourseType.Checked = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the match
    ''' </summary>
    Private Sub SaveMatches()

        Dim DB As DataAccessComponent = Nothing

        ' Does nothing while intMatchID is -9999, the value this form treats as no item picked.
        Try

            ' Check to see if the matchid has been set to something
            If intMatchID = Constants.EMSIDNothing Then Exit Sub

            ' Set the dataset, first table, and first column which is the resource, step off setting datatype
            Dim dsItems As New DataSet("Items")
            ' With the dataset named "Items", the table named "Data" and ID mapped as an
            ' attribute, selected IDs 3 and 7 produce <Items><Data ID="3" /><Data ID="7"
            ' /></Items>.
            Dim tbl As DataTable = dsItems.Tables.Add("Data")
            tbl.Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

            ' Set a temporary filter on the defaultview to just display selected rows
            dvwItems.RowFilter = "Selected <> 0"

            ' Iterate through all selected items and step a data row with the id in the table
            For Each drv As DataRowView In dvwItems

                ' Add a new row and set its id
                Dim dr As DataRow = tbl.NewRow()
                ' The "Selected <> 0" filter set above stays on dvwItems afterwards; SetListBoxes
                ' works from copies of the table, so the displayed lists are not affected by it.
                dr("ID") = drv("ID")

                ' Add the row
                tbl.Rows.Add(dr)

            Next

            ' Open an instance of dataaccesscomponent 
            DB = New DataAccessComponent

            ' Create a parameter collection
            Dim colParameters As SqlParameterCollection = DB.ParameterCollection

            With colParameters

                ' Set the parameters
                .Add("@EditType", SqlDbType.Int).Value = Constants.EditType.SaveOn
                ' Matches the value sent when retrieving, so a save and a later load refer to the
                ' same kind of pairing.
                .Add("@Type", SqlDbType.Int).Value = intMode

                ' Iterate through for the proper item to save on
                Select Case intMode

                    ' Only one of the two ID parameters is ever added, chosen by the current mode.
                    Case MatchMode.CourseType
                        .Add("@CourseTypeID", SqlDbType.Int).Value = intMatchID

                    Case MatchMode.RoomType
                        .Add("@RoomTypeID", SqlDbType.Int).Value = intMatchID

                End Select

                ' The whole selected list is sent on each save; an empty selection still sends the
                ' Items document with no Data rows.
                .Add("@ItemsList", SqlDbType.Xml).Value = dsItems.GetXml

            End With

            ' Execute the object
            DB.Execute("tellera_CAM_CourseTypes_RoomTypes", colParameters)

            ' Dispose of the objects
            DB.Dispose()
            DB = Nothing
            colParameters = Nothing

            dsItems.Dispose()
            tbl.Dispose()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            If DB IsNot Nothing Then DB.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Change the selected flag and fill the listboxes
    ''' </summary>
    ''' <param name="intAction">The action to take</param>
    Private Sub MoveItems(ByVal intAction As Constants.ListAction)

        ' Stays 0 for Remove and RemoveAll, which clears the Selected flag.
        Dim intSelected As Integer
        ' Left empty for AddAll and RemoveAll, so the row filter is cleared and every row is
        ' changed.
        Dim strFilter As String = String.Empty

        Try

            ' Loop through the Available listbox and add selected items
            Select Case intAction

                Case Constants.ListAction.AddAll
                    intSelected = 1

                Case Constants.ListAction.Add

                    intSelected = 1
                    If dgvAvailable.SelectedRows.Count = 0 Then Exit Sub
                    ' Iterate through the selected rows and add the item to the string
                    For Each dgr As DataGridViewRow In dgvAvailable.SelectedRows
                        ' The cell at index ColumnsVisible (1 in the designer) is read as the row
                        ' ID; IDs 3 and 7 build "3,7," which becomes "ID In (3,7)".
                        strFilter &= dgr.Cells(dgvAvailable.ColumnsVisible).Value & ","
                    Next

                    ' Trim off the last comma
                    strFilter = Mid(strFilter, 1, strFilter.Length - 1)

                    ' Reset the filter
                    strFilter = "ID In (" & strFilter & ")"

                Case Constants.ListAction.Remove

                    If dgvSelected.SelectedRows.Count = 0 Then Exit Sub
                    ' Iterate through the selected rows and add the item to the string
                    For Each dgr As DataGridViewRow In dgvSelected.SelectedRows
                        ' Uses the ColumnsVisible value of the available grid, which works only
                        ' while both grids have the same value (1 in the designer).
                        strFilter &= dgr.Cells(dgvAvailable.ColumnsVisible).Value & ","
                    Next

                    ' Trim off the last comma
                    strFilter = Mid(strFilter, 1, strFilter.Length - 1)

                    ' Reset the filter
                    strFilter = "ID In (" & strFilter & ")"

                Case Constants.ListAction.RemoveAll

            End Select

            ' Set filter
            dvwItems.RowFilter = strFilter

            ' Set each row
            For Each drv As DataRowView In dvwItems
                ' The filter is on ID, not Selected, so changing the flag does not drop rows from
                ' the view during this loop.
                drv.BeginEdit()
                drv("Selected") = intSelected
            Next

            ' Accept changes
            dvwItems.Table.AcceptChanges()

            ' Fill the listboxes
            SetListBoxes()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Set the match mode based on the user selection
    ''' </summary>
    Private Sub SetMatchMode()

        Try

            ' Only need to save items if a dropdown selection has already been made - if
            ' dataview is not nothing, then the combo box values were changed somehow
            If Not cboMatchType.DataSource Is Nothing Then

                ' Save the newly matched options
                SaveMatches()
                ' The selection is cleared before the data source is swapped, so the new list
                ' starts with no item picked until index 0 is set below.
                cboMatchType.SelectedIndex = -1

            End If

            ' Course types pull from the campus module
            If rdoCourseType.Checked Then
                cboMatchType.DataSource = Common.List.CampusCourseTypes(True, False)
                intMode = MatchMode.CourseType
                lblMatchType.Text = "Course Type:"
            ElseIf rdoRoomType.Checked Then
                cboMatchType.DataSource = Common.List.RoomTypes(False, False)
                intMode = MatchMode.RoomType
                lblMatchType.Text = TELLERASettings.RoomTitleSingular & " Type:"
            End If

            ' Re-select the first one and set the matchingid
            cboMatchType.SelectedIndex = 0
            ' Must be set before the retrieve so the next save targets the item now shown.
            intMatchID = cboMatchType.CheckValueSelected

            ' Get matches
            GetCourseTypesRoomTypes()

            ' Set listboxes
            SetListBoxes()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Get the course types - room types data for the selection
    ''' </summary>
    Private Sub GetCourseTypesRoomTypes()

        ' Open a temporary connection 
        Dim DB As New DataAccessComponent

        ' Create a parameter collection
        Dim colParameters As SqlParameterCollection = DB.ParameterCollection

        With colParameters

            ' Fill the parameter
            .Add("@EditType", SqlDbType.Int).Value = Constants.EditType.Retrieve

            ' The mode is read from the radio buttons and the combo box here, not from intMode and
            ' intMatchID.
            If rdoCourseType.Checked Then
                .Add("@Type", SqlDbType.Int).Value = MatchMode.CourseType
                .Add("@CourseTypeID", SqlDbType.Int).Value = cboMatchType.SelectedValue
            ElseIf rdoRoomType.Checked Then
                .Add("@Type", SqlDbType.Int).Value = MatchMode.RoomType
                .Add("@RoomTypeID", SqlDbType.Int).Value = cboMatchType.SelectedValue
            End If

        End With

        ' Fill the dataview
        Try
            dvwItems = DB.Retrieve("tellera_CAM_CourseTypes_RoomTypes", "Description", colParameters)
        Finally
            ' Dispose of the object
            DB.Dispose()
        End Try
        DB = Nothing
        colParameters = Nothing

    End Sub

    ''' <summary>
    ''' Fill listboxes
    ''' </summary>
    Private Sub SetListBoxes()

        Try

            ' Initialize the dataviews
            Dim dvwAvailable As New DataView(dvwItems.Table.Copy)
            ' Each grid gets its own copy of the table, so grid edits never touch dvwItems; moves
            ' change dvwItems and then rebuild both copies.
            Dim dvwSelected As New DataView(dvwItems.Table.Copy)

            ' Set sort on the dvws
            dvwAvailable.Sort = dvwItems.Sort
            dvwSelected.Sort = dvwItems.Sort

            ' Set rowfilter on things not seleted for those available
            dvwAvailable.RowFilter = "Selected = 0"

            ' Set a filter for the two dvws
            dvwSelected.RowFilter = "Selected <> 0"

            ' Set the selected fields
            dgvAvailable.DataSource = dvwAvailable

            ' Set the col header to the proper text
            If rdoCourseType.Checked Then
                ' The available list holds the other type, so in course type mode it shows room
                ' types, for example "Room Types (12)".
                dgvAvailable.Columns(0).HeaderText = TELLERASettings.RoomTitleSingular & " Types (" & dgvAvailable.Rows.Count & ")"
            ElseIf rdoRoomType.Checked Then
                dgvAvailable.Columns(0).HeaderText = "Course Types (" & dgvAvailable.Rows.Count & ")"
            End If

            ' Resize the column to the header column size
            If Not dgvAvailable.ColumnsSaved Then dgvAvailable.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

            ' Set the selected fields
            dgvSelected.DataSource = dvwSelected
            dgvSelected.Columns(0).HeaderText = "Selected (" & dgvSelected.Rows.Count & ")"

            ' Resize the column to the header column size
            If Not dgvSelected.ColumnsSaved Then dgvSelected.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

            ' Set the buttons
            ButtonControl()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Enable or disable the buttons based on selections in listboxes
    ''' </summary>
    Private Sub ButtonControl()

        Try
            ' Only the single-move buttons depend on a row being selected; the move-all buttons
            ' stay enabled.
            btnAddSelected.Enabled = dgvAvailable.SelectedRows.Count > 0
            btnRemoveSelected.Enabled = dgvSelected.SelectedRows.Count > 0

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Fires the setmatchmode when the user selects a different radiobutton
    ''' </summary>
    Private Sub rdoCourseType_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoRoomType.CheckedChanged, rdoCourseType.CheckedChanged
        ' CheckedChanged is raised by both the button being unchecked and the one being checked,
        ' so a switch runs SetMatchMode twice.
        SetMatchMode()
    End Sub

#End Region

End Class
