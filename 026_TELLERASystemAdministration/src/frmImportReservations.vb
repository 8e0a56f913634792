' Runs a three-step wizard that imports tab-delimited reservation lines into the session held in
' intSessionID. On step one, LoadSessionFile reads the chosen file and checks each line. Rejected
' lines go into an error table that feeds the View Errors report, and accepted lines are sent as
' XML to an import procedure. Step two lists the file's building/room pairs and step three its
' group names; each can be mapped to a TELLERA room or group, marked Do Not Import, or reset to
' unassigned. Finish warns about rows still unassigned and then runs the procedure that creates
' the reservations. Which panel is visible is the only record of the current step, and SessionID
' must be set before Next is pressed because every database call passes it.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports TELLERA.Common
Imports TELLERA.Common.Globals.Enumerations
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Reservations
Imports TELLERA.Common.Data
Imports ActiveReports6
Imports TELLERA.Common.Controls

''' <summary>
''' Report and RunReport come from GenericForm and are used to show the import error report.
''' </summary>
Public Class frmImportReservations
    Inherits GenericForm
#Region " Private Class Constants "

#End Region
#Region " Private Class Variables "

    Private intSessionID As Integer
    ''' <summary>
    ''' Building last chosen in the room picker, so the next picker opens at that building; 0 means
    ''' none has been chosen yet and the picker is opened with no arguments.
    ''' </summary>
    Private intBuildingID As Integer
    Private blnReload As Boolean
    ''' <summary>
    ''' Created only when LoadSessionFile rejects at least one line; until then it is Nothing and
    ''' View Errors does nothing.
    ''' </summary>
    Private rptErrors As rptReservationImportErrors
    ''' <summary>
    ''' Views returned by the database. SetRooms and SetGroups rewrite their RowFilter,
    ''' CreateReservations changes it briefly, and each assignment replaces the view with a fresh
    ''' one.
    ''' </summary>
    Private dvwRooms, dvwGroups As DataView
    ''' <summary>
    ''' Read only by FillForm when the form loads, so it has to be set before the form is shown.
    ''' </summary>
    Private strSession As String

#End Region
#Region " Properties "

    ''' <summary>
    ''' Write-only; must be set before the user presses Next, since LoadSessionFile and every later
    ''' call send this value.
    ''' </summary>
    Public WriteOnly Property SessionID() As Integer
        Set(ByVal Value As Integer)
            intSessionID = Value
        End Set
    End Property
    ''' <summary>
    ''' Text shown in brackets after the window caption.
    ''' </summary>
    Public WriteOnly Property Session() As String
        Set(ByVal Value As String)
            strSession = Value
        End Set
    End Property

#End Region
#Region " Control Events "

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.Click
        MoveNext()
    End Sub
    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrevious.Click
        MovePrevious()
    End Sub
    Private Sub btnFileSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFileSearch.Click
        GetImportFile()
    End Sub
    Private Sub frmImportReservations_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        FillForm()
    End Sub
    Private Sub dgvRooms_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgvRooms.SelectionChanged
        RoomButtonControl()
    End Sub
    Private Sub dgvGroups_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgvGroups.SelectionChanged
        GroupButtonControl()
    End Sub
    ''' <summary>
    ''' One handler covers both view combos' commit and validation events, so any change of view or
    ''' building refilters the room grid.
    ''' </summary>
    Private Sub cboViewRoom_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboViewRoom.SelectionChangeCommitted, cboViewRoom.SelectedValueValidated, cboBuilding.SelectionChangeCommitted, cboBuilding.SelectedValueValidated
        SetRooms()
    End Sub
    ''' <summary>
    ''' Double-clicking a room row does the same as the Assign button.
    ''' </summary>
    Private Sub btnAssignRoom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAssignRoom.Click, dgvRooms.DoubleClick
        AssignRoom()
    End Sub
    ''' <summary>
    ''' Marks every selected room row with the Do Not Import value instead of a real room ID.
    ''' </summary>
    Private Sub btnDoNotImportRoom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDoNotImportRoom.Click
        Dim strMessage As String

        Try
            ' The buttons are disabled when nothing is selected, but an empty selection is still
            ' checked here; the exception is thrown into the local Catch and passed to
            ' ErrorHandler.
            If dgvRooms.SelectedRows.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            Else
                strMessage = "Are you sure you want to set the selected " & TELLERASettings.RoomTitlePlural & " to 'Do Not Import'?"
                If MessageBox.Show(strMessage, "Assign " & TELLERASettings.RoomTitlePlural, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    AssignRooms(Constants.ImportDataDoNotImport)
                End If
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub btnUnassignRoom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnassignRoom.Click
        Dim strMessage As String

        Try
            If dgvRooms.SelectedRows.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            Else
                strMessage = "Are you sure you want to Unassign the selected " & TELLERASettings.RoomTitlePlural & "?"
                If MessageBox.Show(strMessage, "Assign " & TELLERASettings.RoomTitlePlural, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' Unassigning sends the Unassigned value as the room ID, which puts the rows
                    ' back into the Unassigned view.
                    AssignRooms(Constants.ImportDataUnassigned)
                End If
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Double-clicking a group row does the same as the Assign button.
    ''' </summary>
    Private Sub btnAssignGroup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAssignGroup.Click, dgvGroups.DoubleClick
        AssignGroup()
    End Sub
    Private Sub btnDoNotImportGroup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDoNotImportGroup.Click
        Dim strMessage As String

        Try
            If dgvGroups.SelectedRows.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            Else
                strMessage = "Are you sure you want to set the selected " & TELLERASettings.GroupTitlePlural & " to 'Do Not Import'?"
                If MessageBox.Show(strMessage, "Assign " & TELLERASettings.GroupTitlePlural, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' Same as the room version, but applied to the selected group rows.
                    AssignGroups(Constants.ImportDataDoNotImport)
                End If
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub btnUnassignGroup_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnassignGroup.Click
        Dim strMessage As String

        Try
            If dgvGroups.SelectedRows.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            Else
                strMessage = "Are you sure you want to Unassign the selected " & TELLERASettings.GroupTitlePlural & "?"
                If MessageBox.Show(strMessage, "Assign " & TELLERASettings.GroupTitlePlural, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    AssignGroups(Constants.ImportDataUnassigned)
                End If
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub btnViewErrors_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnViewErrors.Click
        Try
            ' rptErrors is only built when a file load rejected lines, so there may be no report
            ' to run.
            If Not rptErrors Is Nothing Then
                MyBase.Report = rptErrors
                MyBase.RunReport()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub cboViewGroup_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboViewGroup.SelectionChangeCommitted, cboViewGroup.SelectedValueValidated
        SetGroups()
    End Sub
#End Region
#Region " Private Functions "

    ''' <summary>
    ''' Both view combos get their own list from the same source. The wizard always starts on panel
    ''' 1, whatever state it was designed in.
    ''' </summary>
    Private Sub FillForm()

        Try
            cboViewRoom.DataSource = LocalList.ImportDataViews()
            cboViewGroup.DataSource = LocalList.ImportDataViews()
            lblBuilding.Text = TELLERASettings.BuildingTitleSingular & ":"

            opnImport.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            blnReload = True

            pnlWizard1.Visible = True
            pnlWizard2.Visible = False
            pnlWizard3.Visible = False
            ' The session name is appended to the caption set in the designer.
            Me.Text = Me.Text & " (" & strSession & ")"

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The three steps are tested in reverse order (3, then 2, then 1) so that a panel made visible
    ''' by one block is not advanced again by a later block in the same click. For example, from
    ''' step 1 only the last block runs. If the order were 1, 2, 3, a single click would load the
    ''' file, load the groups and then try to create the reservations.
    ''' </summary>
    Private Sub MoveNext()

        Try
            ' On Finish, CreateReservations closes the form when it succeeds; if the user cancels
            ' or an error occurs, the wizard stays on step 3.
            If pnlWizard3.Visible = True Then
                CreateReservations()
            End If

            If pnlWizard2.Visible = True Then
                ' The group list is fetched again each time step 3 is entered, so mappings saved
                ' on the server are shown.
                dvwGroups = ReservationImportGroups()
                SetGroups()
                pnlWizard3.Visible = True
                pnlWizard2.Visible = False
                btnNext.Text = "&Finish"
            End If

            If pnlWizard1.Visible = True Then
                ' LoadSessionFile returns False if the user declines to continue or if it fails,
                ' which leaves the wizard on step 1.
                If LoadSessionFile() Then
                    ' Buildings are bound before SetRooms runs, because SetRooms filters by
                    ' cboBuilding.Text.
                    cboBuilding.DataSource = ReservationImportBuildings()
                    dvwRooms = ReservationImportRooms()
                    SetRooms()
                    pnlWizard2.Visible = True
                    pnlWizard1.Visible = False
                    btnPrevious.Visible = True
                End If
            End If

            ' Next is enabled or disabled only by whether a file name is present, on every step.
            EnableNext()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Panel 2 is tested before panel 3 so one click moves back exactly one step. If the order were
    ''' reversed, going back from step 3 would fall straight through to step 1. Returning to step 1
    ''' and pressing Next again re-reads the file and calls the import procedure again.
    ''' </summary>
    Private Sub MovePrevious()

        Try
            If pnlWizard2.Visible = True Then
                pnlWizard1.Visible = True
                pnlWizard2.Visible = False
            End If
            If pnlWizard3.Visible = True Then
                pnlWizard2.Visible = True
                pnlWizard3.Visible = False
            End If
            ' Only step 3 shows Finish, so any move back restores the Next caption.
            btnNext.Text = "&Next >"

            EnableNext()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub GetImportFile()

        Try
            ' If the dialog is cancelled, the previously chosen file name is kept.
            If opnImport.ShowDialog(Me) = DialogResult.OK Then
                txtFileName.Text = opnImport.FileName
                blnReload = True
            End If

            EnableNext()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub EnableNext()

        Try
            btnNext.Enabled = Not (txtFileName.Text = String.Empty)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Warns about rows that are still unassigned, then creates the reservations for the session in
    ''' one stored procedure call.
    ''' </summary>
    Private Sub CreateReservations()
        Dim intUnassignedGroups, intUnassignedRooms As Integer
        Dim strErrors As String
        Dim strFilter As String
        Dim daData As DataAccessComponent
        Dim cmdCommand As SqlParameterCollection
        Dim prmParameter As SqlParameter

        Try
            ' The user's current view filter is saved, replaced by a filter for the Unassigned
            ' value so the rows can be counted, and then put back, so the grid does not change.
            ' The count covers all rows, not only the ones the current view shows. The room count
            ' likewise ignores the building filter.
            strFilter = dvwGroups.RowFilter
            dvwGroups.RowFilter = "GroupID = " & Constants.ImportDataUnassigned
            intUnassignedGroups = dvwGroups.Count

            dvwGroups.RowFilter = strFilter
            strFilter = dvwRooms.RowFilter
            dvwRooms.RowFilter = "RoomID = " & Constants.ImportDataUnassigned
            intUnassignedRooms = dvwRooms.Count

            dvwRooms.RowFilter = strFilter
            strErrors = String.Empty

            ' For example, 2 unassigned groups and 3 unassigned rooms produce "You have 2
            ' unassigned <groups> and 3 unassigned <rooms>." Only one part appears when the other
            ' count is 0.
            If intUnassignedGroups > 0 Then strErrors = intUnassignedGroups & " unassigned " & TELLERASettings.GroupTitlePlural
            If intUnassignedRooms > 0 Then
                If strErrors = String.Empty Then
                    strErrors = intUnassignedRooms & " unassigned " & TELLERASettings.RoomTitlePlural
                Else
                    strErrors = strErrors & " and " & intUnassignedRooms & " unassigned " & TELLERASettings.RoomTitlePlural
                End If
            End If

            If strErrors <> String.Empty Then
                ' Answering Yes goes ahead even though rows are still unassigned.
                If MessageBox.Show("You have " & strErrors & "." & vbCrLf & vbCrLf & "Do you wish to continue?", "Unassigned", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    Exit Sub
                End If
            End If

            daData = New DataAccessComponent
            cmdCommand = daData.ParameterCollection()

            prmParameter = cmdCommand.Add("@SessionID", SqlDbType.Int)
            prmParameter.Value = intSessionID

            prmParameter = cmdCommand.Add("@SkipNotifications", SqlDbType.Bit)
            ' The checkbox state is sent as a bit.
            prmParameter.Value = chkSkipNotifications.Checked

            daData.Execute("tellera_RES_ReservationImport_CreateReservations", cmdCommand)

            MessageBox.Show("Reservations imported successfully.", "Reservation Import", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Setting DialogResult to OK before closing lets the caller tell that the import
            ' finished.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the file, splits its lines into accepted and rejected rows, and sends the accepted
    ''' rows with the session ID to the import procedure. It returns True only when that call
    ''' completes. It returns False when the user stops at the reject prompt, and also when any
    ''' exception is caught, since the Catch block does not set a return value.
    ''' </summary>
    Private Function LoadSessionFile() As Boolean
        Dim intCount As Integer
        Dim intParameter As Integer
        Dim blnMaxLength As Boolean
        Dim prmParameter As SqlParameter
        Dim strelement As String()
        Dim objColumn As DataColumn
        Dim daData As DataAccessComponent
        Dim dsData As DataSet
        Dim dtData As DataTable
        Dim drData, drTemp As DataRow
        Dim srData As IO.StreamReader = Nothing
        Dim cmdCommand As SqlParameterCollection
        Dim dvErrors As DataView
        Dim dtErrors As DataTable

        Try
            daData = New DataAccessComponent
            cmdCommand = daData.ParameterCollection
            dsData = New DataSet("SessionData")
            dtData = dsData.Tables.Add("Data")

            dvErrors = New DataView
            ' Disabled at the start of each load, so the button only reflects the rejects from
            ' this file.
            btnViewErrors.Enabled = False

            ' Encoding.Default reads the file with the system's default code page rather than
            ' detecting UTF-8.
            srData = New System.IO.StreamReader(txtFileName.Text, System.Text.Encoding.Default)

            ' Fields are assigned to columns by position, so the order of these eleven columns is
            ' the field order the file must follow. ColumnMapping Attribute makes GetXml write
            ' each value as an attribute of a Data element. MaxLength is also compared with each
            ' field in the loop below.
            objColumn = dtData.Columns.Add("Date", System.Type.GetType("System.String"))
            objColumn.ColumnMapping = System.Data.MappingType.Attribute
            objColumn.MaxLength = 10

            objColumn = dtData.Columns.Add("StartTime", System.Type.GetType("System.String"))
            objColumn.ColumnMapping = System.Data.MappingType.Attribute
            objColumn.MaxLength = 4

            objColumn = dtData.Columns.Add("EndTime", System.Type.GetType("System.String"))
            objColumn.ColumnMapping = System.Data.MappingType.Attribute
            objColumn.MaxLength = 4

            objColumn = dtData.Columns.Add("Building", System.Type.GetType("System.String"))
            objColumn.ColumnMapping = System.Data.MappingType.Attribute
            objColumn.MaxLength = 50

            objColumn = dtData.Columns.Add("Room", System.Type.GetType("System.String"))
            objColumn.ColumnMapping = System.Data.MappingType.Attribute
            objColumn.MaxLength = 50

            objColumn = dtData.Columns.Add("EventName", System.Type.GetType("System.String"))
            objColumn.ColumnMapping = System.Data.MappingType.Attribute
            objColumn.MaxLength = 255

            objColumn = dtData.Columns.Add("GroupName", System.Type.GetType("System.String"))
            objColumn.ColumnMapping = System.Data.MappingType.Attribute
            objColumn.MaxLength = 50

            objColumn = dtData.Columns.Add("Contact", System.Type.GetType("System.String"))
            objColumn.ColumnMapping = System.Data.MappingType.Attribute
            objColumn.MaxLength = 50

            objColumn = dtData.Columns.Add("SetupCount", System.Type.GetType("System.String"))
            objColumn.ColumnMapping = System.Data.MappingType.Attribute
            objColumn.MaxLength = 5

            objColumn = dtData.Columns.Add("ResNo", System.Type.GetType("System.String"))
            objColumn.ColumnMapping = System.Data.MappingType.Attribute
            objColumn.MaxLength = 20

            objColumn = dtData.Columns.Add("BillingReference", System.Type.GetType("System.String"))
            objColumn.ColumnMapping = System.Data.MappingType.Attribute
            objColumn.MaxLength = 100

            ' Clone copies only the schema, so rejected rows keep the same columns for the error
            ' report bound through dvErrors.
            dtErrors = dtData.Clone()
            dvErrors.Table = dtErrors

            ' Peek returns -1 at the end of the stream, which ends the loop.
            While srData.Peek() > -1
                intParameter = 0
                blnMaxLength = False

                drData = dsData.Tables(0).NewRow()

                ' Each line is split on tab characters. If a line has fewer fields than there are
                ' columns, the remaining columns stay DBNull.
                strelement = srData.ReadLine.Split(Chr(9))

                For Each tmpParameter As String In strelement
                    ' After one field is found to be too long, the remaining fields are not
                    ' checked for length.
                    If blnMaxLength = False Then
                        If tmpParameter.Length > dtData.Columns(intParameter).MaxLength Then blnMaxLength = True
                    End If

                    drData(intParameter) = tmpParameter
                    intParameter += 1
                Next

                ' The filter runs over the rows already accepted into dtData. A line is rejected
                ' when an accepted row has the same ResNo but a different GroupName. For example,
                ' once "100/GroupA" has been accepted, "100/GroupB" is rejected and another
                ' "100/GroupA" is accepted. Single quotes are doubled so names containing
                ' apostrophes do not break the filter expression.
                dtData.DefaultView.RowFilter = "ResNo Is Not Null AND ResNo = '" & Nz(drData("ResNo"), String.Empty).ToString.Replace("'", "''") & "' AND GroupName <> '" & drData("GroupName").ToString.Replace("'", "''") & "'"
                ' Reject rules: a field too long, a ResNo conflict, or a Date that is blank or not
                ' parseable by IsDate. StartTime, EndTime, Building, Room, EventName or GroupName
                ' being blank also rejects the line. Contact, SetupCount, ResNo and
                ' BillingReference may be blank, and the time fields are only checked for being
                ' blank.
                If blnMaxLength OrElse dtData.DefaultView.Count > 0 OrElse Trim(Nz(drData("Date"), String.Empty)).Length = 0 OrElse Not IsDate(Trim(Nz(drData("Date"), String.Empty))) OrElse Trim(Nz(drData("StartTime"), String.Empty)).Length = 0 OrElse Trim(Nz(drData("EndTime"), String.Empty)).Length = 0 OrElse Trim(Nz(drData("Building"), String.Empty)).Length = 0 OrElse Trim(Nz(drData("Room"), String.Empty)).Length = 0 OrElse Trim(Nz(drData("EventName"), String.Empty)).Length = 0 OrElse Trim(Nz(drData("GroupName"), String.Empty)).Length = 0 Then

                    ' intCount counts rejected lines only; accepted rows are counted later through
                    ' the default view.
                    intCount += 1
                    drTemp = dtErrors.NewRow()

                    For Each objColumn In dtErrors.Columns
                        drTemp(objColumn.ColumnName) = drData(objColumn.ColumnName)
                    Next

                    dtErrors.Rows.Add(drTemp)
                Else
                    ' A blank SetupCount becomes 0, which is stored as the string "0" because the
                    ' column is a String.
                    If Nz(drData("SetupCount"), String.Empty) = String.Empty Then drData("SetupCount") = 0
                    dsData.Tables(0).Rows.Add(drData)
                End If
            End While

            srData.Close()

            ' The ResNo filter is cleared so that Count below covers every accepted row.
            dtData.DefaultView.RowFilter = String.Empty

            ' The file counts as empty only when no line was accepted and none was rejected. A
            ' file whose lines are all rejected still reaches the prompt, and answering Yes sends
            ' an empty data set.
            If intCount = 0 AndAlso dtData.DefaultView.Count = 0 Then
                Throw New Exception("Import file contains no data.", TELLERAException)
            ElseIf intCount <> 0 Then
                rptErrors = New rptReservationImportErrors
                rptErrors.DataSource = dvErrors
                btnViewErrors.Enabled = True

                ' Answering No returns False, which keeps the wizard on step 1; the error report
                ' stays available from View Errors.
                If MessageBox.Show(intCount & " records cannot be imported due to missing/invalid data in one or more fields. Do you wish to continue?", "Import Records", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    Return False
                End If
            End If

            ' The split date columns are added only after validation, so rejected rows and the
            ' error report do not have them. CDate parses using the current culture, and the year,
            ' month and day are stored as strings.
            objColumn = dsData.Tables(0).Columns.Add("DateYear", System.Type.GetType("System.String"))
            objColumn.ColumnMapping = System.Data.MappingType.Attribute
            objColumn = dsData.Tables(0).Columns.Add("DateMonth", System.Type.GetType("System.String"))
            objColumn.ColumnMapping = System.Data.MappingType.Attribute
            objColumn = dsData.Tables(0).Columns.Add("DateDay", System.Type.GetType("System.String"))
            objColumn.ColumnMapping = System.Data.MappingType.Attribute

            For Each drData In dsData.Tables(0).Rows
                If Not IsNull(drData("Date")) AndAlso IsDate(drData("Date")) Then
                    drData("DateYear") = CDate(drData("Date")).Year
                    drData("DateMonth") = CDate(drData("Date")).Month
                    drData("DateDay") = CDate(drData("Date")).Day
                End If
            Next

            prmParameter = cmdCommand.Add("@SessionID", SqlDbType.Int)
            prmParameter.Value = intSessionID

            prmParameter = cmdCommand.Add("@SessionData", SqlDbType.Xml)
            ' GetXml produces a SessionData root holding one Data element per accepted row, with
            ' the columns as attributes. Columns that hold DBNull are left out of the XML.
            prmParameter.Value = dsData.GetXml

            daData.Execute("tellera_RES_ReservationImport_ImportData", cmdCommand)

            dsData.Dispose()
            dsData = Nothing
            dtData.Dispose()
            dtData = Nothing

            daData.Dispose()
            daData = Nothing

            prmParameter = Nothing
            cmdCommand = Nothing

            Return True

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' The reader may already be closed by the normal path; StreamReader allows Close to be
            ' called again. This block also closes it when an exception stops the read.
            If Not srData Is Nothing Then
                srData.Close()
                srData = Nothing
            End If
        End Try

    End Function
    ''' <summary>
    ''' Loads the session's imported group names and their mappings. AssignGroups calls the same
    ''' procedure with EditType.Edit and a list, while here only EditType.None and SessionID are
    ''' passed. There is no Try block, so exceptions go to the caller's handler.
    ''' </summary>
    Private Function ReservationImportGroups() As DataView
        Dim prmParameter As SqlParameter
        Dim cmdCommand As SqlParameterCollection
        Dim daData As DataAccessComponent
        Dim dvData As DataView

        daData = New DataAccessComponent
        cmdCommand = daData.ParameterCollection()

        prmParameter = cmdCommand.Add("@EditType", SqlDbType.Int)
        prmParameter.Value = Constants.EditType.None
        prmParameter = cmdCommand.Add("@SessionID", SqlDbType.Int)
        prmParameter.Value = intSessionID
        dvData = daData.Retrieve("tellera_RES_ReservationImport_Groups", "GroupName", cmdCommand)

        daData.Dispose()
        daData = Nothing

        Return dvData
    End Function
    ''' <summary>
    ''' The result becomes cboBuilding's list. SetRooms drops the building filter only when the
    ''' combo text is exactly "(all)", and that entry is not added by this form.
    ''' </summary>
    Private Function ReservationImportBuildings() As DataView
        Dim prmParameter As SqlParameter
        Dim cmdCommand As SqlParameterCollection
        Dim daData As DataAccessComponent
        Dim dvData As DataView

        daData = New DataAccessComponent
        cmdCommand = daData.ParameterCollection()

        prmParameter = cmdCommand.Add("@SessionID", SqlDbType.Int)
        prmParameter.Value = intSessionID
        dvData = daData.Retrieve("tellera_RES_ReservationImport_Buildings", "Description", cmdCommand)

        daData.Dispose()
        daData = Nothing

        Return dvData
    End Function
    ''' <summary>
    ''' SetRooms and AssignRooms rely on the column order of this view: the file's Building and Room
    ''' in columns 0 and 1, then the TELLERA building and room.
    ''' </summary>
    Private Function ReservationImportRooms() As DataView
        Dim prmParameter As SqlParameter
        Dim cmdCommand As SqlParameterCollection
        Dim daData As DataAccessComponent
        Dim dvData As DataView

        daData = New DataAccessComponent
        cmdCommand = daData.ParameterCollection()

        prmParameter = cmdCommand.Add("@EditType", SqlDbType.Int)
        prmParameter.Value = Constants.EditType.None
        prmParameter = cmdCommand.Add("@SessionID", SqlDbType.Int)
        prmParameter.Value = intSessionID
        dvData = daData.Retrieve("tellera_RES_ReservationImport_Rooms", "Building, Room", cmdCommand)

        daData.Dispose()
        daData = Nothing

        Return dvData
    End Function
    ''' <summary>
    ''' All three room actions need at least one selected row; any number of rows allows them.
    ''' </summary>
    Private Sub RoomButtonControl()

        Try
            btnAssignRoom.Enabled = (dgvRooms.SelectedRows.Count <> 0)
            btnUnassignRoom.Enabled = (dgvRooms.SelectedRows.Count <> 0)
            btnDoNotImportRoom.Enabled = (dgvRooms.SelectedRows.Count <> 0)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub GroupButtonControl()

        Try
            btnAssignGroup.Enabled = (dgvGroups.SelectedRows.Count <> 0)
            btnUnassignGroup.Enabled = (dgvGroups.SelectedRows.Count <> 0)
            btnDoNotImportGroup.Enabled = (dgvGroups.SelectedRows.Count <> 0)

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Maps the view combo to a GroupID filter. Assigned excludes both the Unassigned and Do Not
    ''' Import values, so it shows only rows mapped to a real group.
    ''' </summary>
    Private Sub SetGroups()
        Dim strFilter As String

        Try
            strFilter = String.Empty

            Select Case CType(cboViewGroup.SelectedValue, Constants.ImportDataCrossReferenceView)
                Case Constants.ImportDataCrossReferenceView.All
                    strFilter = String.Empty
                Case Constants.ImportDataCrossReferenceView.Assigned
                    strFilter = "GroupID NOT IN (" & Constants.ImportDataUnassigned & "," & Constants.ImportDataDoNotImport & ")"
                Case Constants.ImportDataCrossReferenceView.DoNotImport
                    strFilter = "GroupID = " & Constants.ImportDataDoNotImport
                Case Constants.ImportDataCrossReferenceView.Unassigned
                    strFilter = "GroupID = " & Constants.ImportDataUnassigned
            End Select


            dvwGroups.RowFilter = strFilter
            dgvGroups.DataSource = dvwGroups
            ' The header count is taken after the filter is applied, so it shows how many rows are
            ' in the current view.
            dgvGroups.Columns(0).HeaderText = TELLERASettings.GroupTitleSingular & " (" & dgvGroups.Rows.Count & ")"
            dgvGroups.Columns(1).HeaderText = "TELLERA " & TELLERASettings.GroupTitleSingular

            If dgvGroups.ColumnsSaved = False Then
                dgvGroups.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvGroups.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            GroupButtonControl()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' For example, the Unassigned view with building "O'Neil" gives the filter "RoomID =
    ''' &lt;Unassigned&gt; AND Building = 'O''Neil'". The "(all)" entry adds no building condition.
    ''' </summary>
    Private Sub SetRooms()
        Dim strFilter As String

        Try
            strFilter = String.Empty

            Select Case CType(cboViewRoom.SelectedValue, Constants.ImportDataCrossReferenceView)
                Case Constants.ImportDataCrossReferenceView.All
                    strFilter = String.Empty
                Case Constants.ImportDataCrossReferenceView.Assigned
                    strFilter = "RoomID NOT IN (" & Constants.ImportDataUnassigned & "," & Constants.ImportDataDoNotImport & ")"
                Case Constants.ImportDataCrossReferenceView.DoNotImport
                    strFilter = "RoomID = " & Constants.ImportDataDoNotImport
                Case Constants.ImportDataCrossReferenceView.Unassigned
                    strFilter = "RoomID = " & Constants.ImportDataUnassigned
            End Select

            If cboBuilding.Text <> "(all)" Then
                If strFilter = String.Empty Then
                    strFilter = "Building = '" & cboBuilding.Text.Replace("'", "''") & "'"
                Else
                    strFilter = strFilter & " AND Building = '" & cboBuilding.Text.Replace("'", "''") & "'"
                End If
            End If

            dvwRooms.RowFilter = strFilter
            dgvRooms.DataSource = dvwRooms
            ' The count in the first header reflects both the view filter and the building filter.
            dgvRooms.Columns(0).HeaderText = TELLERASettings.BuildingTitleSingular & " (" & dgvRooms.Rows.Count & ")"
            dgvRooms.Columns(1).HeaderText = TELLERASettings.RoomTitleSingular
            dgvRooms.Columns(2).HeaderText = "TELLERA " & TELLERASettings.BuildingTitleSingular
            dgvRooms.Columns(3).HeaderText = "TELLERA " & TELLERASettings.RoomTitleSingular

            If dgvRooms.ColumnsSaved = False Then
                dgvRooms.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvRooms.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvRooms.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvRooms.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            RoomButtonControl()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The picker is limited to bookable rooms and opens at the building last chosen.
    ''' </summary>
    Private Sub AssignRoom()
        Dim frmRoom As frmRoomPicker

        Try
            If intBuildingID <> 0 Then
                frmRoom = New frmRoomPicker(Constants.BuildingViewType.ActiveAll, intBuildingID)

            Else
                frmRoom = New frmRoomPicker
            End If

            frmRoom.BookableRoomsOnly = True
            frmRoom.IncludeBuildingOther = False
            frmRoom.ExcludeOverrideDescriptionRooms = True
            If frmRoom.ShowDialog(Me) <> Windows.Forms.DialogResult.Cancel Then
                intBuildingID = frmRoom.BuildingID
                ' Any selection other than exactly one row asks for confirmation, and that prompt
                ' defaults to No. Answering No disposes the picker before leaving.
                If dgvRooms.SelectedRows.Count <> 1 Then
                    If MessageBox.Show("Are you sure you want to assign these " & dgvRooms.SelectedRows.Count & " selected items to the same " & TELLERASettings.RoomTitleSingular & "?", "Assign " & TELLERASettings.RoomTitleSingular, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then frmRoom.Dispose() : Exit Sub
                End If
                AssignRooms(frmRoom.RoomID)
            End If

            frmRoom.Dispose()
            frmRoom = Nothing

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sends the selected rows' file Building and Room pairs as XML together with the target room
    ''' ID, which can be a real room or the Unassigned or Do Not Import value. It then reloads the
    ''' grid from the database.
    ''' </summary>
    Private Sub AssignRooms(ByVal intRoomID As Integer)
        Dim prmParameter As SqlParameter
        Dim cmdCommand As SqlParameterCollection
        Dim daData As DataAccessComponent
        Dim dsData As DataSet
        Dim dtData As DataTable
        Dim drTemp As Windows.Forms.DataGridViewRow
        Dim drData As DataRow

        Try
            Cursor = Cursors.WaitCursor
            daData = New DataAccessComponent
            cmdCommand = daData.ParameterCollection()

            dsData = New DataSet("Rooms")
            dtData = dsData.Tables.Add("Data")
            ' The attribute mapping makes the XML look like <Rooms><Data Building="..."
            ' Room="..."/></Rooms>. It is sent as NVarChar, whereas the group list is sent as Xml.
            dtData.Columns.Add("Building", System.Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute
            dtData.Columns.Add("Room", System.Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute

            For Each drTemp In dgvRooms.SelectedRows
                drData = dtData.NewRow

                drData("Building") = drTemp.Cells(0).Value
                drData("Room") = drTemp.Cells(1).Value
                dtData.Rows.Add(drData)
            Next
            prmParameter = cmdCommand.Add("@EditType", SqlDbType.Int)
            prmParameter.Value = Constants.EditType.Edit
            prmParameter = cmdCommand.Add("@RoomList", SqlDbType.NVarChar)
            prmParameter.Value = dsData.GetXml
            prmParameter = cmdCommand.Add("@RoomID", SqlDbType.Int)
            prmParameter.Value = intRoomID

            daData.Execute("tellera_RES_ReservationImport_Rooms", cmdCommand)

            ' The view is rebuilt from the server and the current filter is applied again, so the
            ' grid shows the saved mappings.
            dvwRooms = ReservationImportRooms()
            SetRooms()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' The wait cursor is reset even if the call fails.
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the room picker, the group browser keeps no previous choice between calls.
    ''' </summary>
    Private Sub AssignGroup()
        Dim frmGroup As frmGroupBrowse

        Try
            frmGroup = New frmGroupBrowse
            If frmGroup.ShowDialog(Me) <> Windows.Forms.DialogResult.Cancel Then
                If dgvGroups.SelectedRows.Count <> 1 Then
                    If MessageBox.Show("Are you sure you want to assign these " & dgvGroups.SelectedRows.Count & " selected items to the same " & TELLERASettings.GroupTitleSingular & "?", "Assign " & TELLERASettings.GroupTitleSingular, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then frmGroup.Dispose() : Exit Sub
                End If
                AssignGroups(frmGroup.GroupID)
            End If

            frmGroup.Dispose()
            frmGroup = Nothing

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sends the selected group names and the target group ID (a real group or the Unassigned or Do
    ''' Not Import value), then reloads the group grid.
    ''' </summary>
    Private Sub AssignGroups(ByVal intGroupID As Integer)
        Dim prmParameter As SqlParameter
        Dim cmdCommand As SqlParameterCollection
        Dim daData As DataAccessComponent
        Dim dsData As DataSet
        Dim dtData As DataTable
        Dim drTemp As Windows.Forms.DataGridViewRow
        Dim drData As DataRow

        Try
            Cursor = Cursors.WaitCursor
            daData = New DataAccessComponent
            cmdCommand = daData.ParameterCollection()

            dsData = New DataSet("Groups")
            dtData = dsData.Tables.Add("Data")
            ' This column keeps the default element mapping, so the XML is
            ' <Groups><Data><GroupName>...</GroupName></Data></Groups>. Rooms are written as
            ' attributes instead.
            dtData.Columns.Add("GroupName", System.Type.GetType("System.String"))

            For Each drTemp In dgvGroups.SelectedRows
                drData = dtData.NewRow

                drData("GroupName") = drTemp.Cells(0).Value
                dtData.Rows.Add(drData)
            Next
            prmParameter = cmdCommand.Add("@EditType", SqlDbType.Int)
            prmParameter.Value = Constants.EditType.Edit
            prmParameter = cmdCommand.Add("@GroupList", SqlDbType.Xml)
            prmParameter.Value = dsData.GetXml
            prmParameter = cmdCommand.Add("@GroupID", SqlDbType.Int)
            prmParameter.Value = intGroupID

            daData.Execute("tellera_RES_ReservationImport_Groups", cmdCommand)

            ' Reloading and refiltering makes rows whose state changed leave or enter the current
            ' view.
            dvwGroups = ReservationImportGroups()
            SetGroups()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

#End Region
End Class
