' Drives a three-step import wizard for one AIUSession. The file panel reads a fixed-width or
' tab-delimited course file into a DataSet, checks it and uploads it as XML. The rooms panel maps
' the imported building and room codes to rooms, and the dates panel edits the dates held for each
' day-of-week pattern; Finish then runs the reservation creation and shows any conflicts. MoveNext
' and MovePrevious switch the three panels through their Visible flags, so the panel on show is
' the wizard's only step state. Each server call uses a new DataAccessComponent whose parameter
' collection is filled and passed to a named command, and after each change the affected DataView
' is fetched again and rebound to its grid.
Imports System.IO
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables

''' <summary>
''' The form is built around the session passed to its constructor, and that session's SessionID
''' goes with every date, load and reservation call.
''' </summary>
Public Class frmAIUWizard

#Region " Local Variables and Structures "

    'Local Variables
    Private objCurrentAIUSession As AIUSession
    ''' <summary>
    ''' Rooms returned by AIURooms. SetAIURooms changes only its RowFilter, so a change of view or
    ''' building needs no server call; AssignRooms replaces the view after each update.
    ''' </summary>
    Private dvwRooms As DataView
    ''' <summary>
    ''' Date totals per day-of-week pattern, bound to dgvDateTotals; replaced after each add or
    ''' delete of dates and after each upload.
    ''' </summary>
    Private dvwDateTotals As DataView
    ''' <summary>
    ''' True until a file has been parsed and uploaded. FillForm sets it and so does each file pick,
    ''' so Next from the file panel reads the file again only in those cases.
    ''' </summary>
    Private blnReload As Boolean
    Private rptErrors As rptAIUImportErrors
    ''' <summary>
    ''' Rows rejected by the last LoadSessionDataFile run, holding the import columns plus
    ''' Duplicate. It stays Nothing until a load is tried, and ExportErrors checks for that.
    ''' </summary>
    Private dvwErrors As DataView
    ''' <summary>
    ''' Building of the last room pick; zero until a pick is made, which makes AssignRoom open the
    ''' picker without a building.
    ''' </summary>
    Private intBuildingID As Integer

    'File Format
    Private Enum FileFormat
        FixedWidth = 0
        TabDelmited = 1
    End Enum

#End Region

#Region " Public Methods "

    ''' <summary>
    ''' The session must be stored before FillForm runs, because FillForm puts its Description into
    ''' the caption.
    ''' </summary>
    Public Sub New(ByVal objAIUSession As AIUSession)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Set local variables
        objCurrentAIUSession = objAIUSession

        'Fill the form
        FillForm()

    End Sub

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Opens the date pattern dialog seeded from the selected totals row, sends the dates it
    ''' returns for that row's day-of-week key, then reloads both date grids with the same totals
    ''' row selected.
    ''' </summary>
    Private Sub AddDates()
        'Code to add dates for selected day of week
        Dim frmDatePattern As frmDatePattern
        Dim datDate As Date
        Dim row As DataGridViewRow
        Dim intRow As Integer
        Dim objDac As DataAccessComponent
        Dim objPrms As SqlClient.SqlParameterCollection
        Dim dst As DataSet
        Dim dtbData As DataTable

        Try
            'Set mouse cursor to HourGlass
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            'Get the selected row
            If dgvDateTotals.RowSelected Is Nothing Then
                Throw New System.Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            'Create the Date Pattern Form
            frmDatePattern = New frmDatePattern

            ' The totals row seeds the dialog by position: cell 0 is the day-of-week key later
            ' sent as @DayOfWeek, cells 2 and 3 are the start and end dates, and cells 4 to 10
            ' feed the seven day checkboxes in order.
            row = dgvDateTotals.RowSelected

            'Get the row index
            intRow = row.Index

            'Set form values
            frmDatePattern.calDateStart.DateSelected = row.Cells(2).Value
            frmDatePattern.calDateEnd.DateSelected = row.Cells(3).Value

            'Set checkboxes
            frmDatePattern.chkDayName1.Checked = row.Cells(4).Value
            frmDatePattern.chkDayName2.Checked = row.Cells(5).Value
            frmDatePattern.chkDayName3.Checked = row.Cells(6).Value
            frmDatePattern.chkDayName4.Checked = row.Cells(7).Value
            frmDatePattern.chkDayName5.Checked = row.Cells(8).Value
            frmDatePattern.chkDayName6.Checked = row.Cells(9).Value
            frmDatePattern.chkDayName7.Checked = row.Cells(10).Value

            'Show the form
            If frmDatePattern.ShowDialog(Me) <> DialogResult.Cancel Then

                'Add the dates to the session
                objDac = New DataAccessComponent

                'Get parameters
                objPrms = objDac.ParameterCollection

                'Create the empty data set
                'Design the Data Set and Table
                dst = New DataSet("Dates")
                ' With Date mapped as an attribute, GetXml gives one Data element carrying a Date
                ' attribute per date inside a Dates root, and that text is sent as @DateList.
                dtbData = dst.Tables.Add("Data")
                'Allow the Date Column to be an Attribute
                dtbData.Columns.Add("Date", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

                'Get data list
                For Each datDate In frmDatePattern.DatesSelected
                    Dim rowData As DataRow
                    rowData = dtbData.NewRow
                    ' DateSerial drops any time part, and the M/d/yyyy pattern writes month and
                    ' day without leading zeros and a four-digit year, the same form DeleteDates
                    ' sends.
                    rowData("Date") = Format(DateSerial(datDate.Year, datDate.Month, datDate.Day), "M/d/yyyy")
                    dtbData.Rows.Add(rowData)
                Next

                ' The same command serves three purposes through @EditType: AddOnly here, Remove
                ' in DeleteDates and Select in AIUDates, always with the session and the pattern
                ' key.
                objPrms.Add("@EditType", SqlDbType.Int).Value = EditType.AddOnly
                objPrms.Add("@SessionID", SqlDbType.Int).Value = objCurrentAIUSession.SessionID
                objPrms.Add("@DayOfWeek", SqlDbType.NVarChar).Value = row.Cells(0).Value
                objPrms.Add("@DateList", SqlDbType.NVarChar).Value = dst.GetXml

                objDac.Execute("tellera_RES_AIU_Dates", objPrms)

                'Set Pattern
                dvwDateTotals = AIUDateTotals()
                ' The totals view is replaced and rebound, then the earlier row is selected again
                ' by its index so SetAIUDates reloads the dates of the same position in the list.
                SetAIUDateTotals()
                dgvDateTotals.Rows(intRow).Selected = True
                SetAIUDates()
            End If

            'Close and dispose the Form
            frmDatePattern.Dispose()
            frmDatePattern = Nothing

        Catch ex As System.Exception
            ' Errors, including the TELLERAException raised when no totals row is selected, go to
            ' ErrorHandler; the Finally resets the cursor on every path.
            ErrorHandler(ex)
        Finally
            'Set mouse cursor to Default
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Reads the building codes, sorted by BuildingCode, that MoveNext binds to the building filter
    ''' combo; this call sends no parameters.
    ''' </summary>
    Private Function AIUBuildings() As DataView
        'Code to retrieve buildings in session data file
        Dim objDac As DataAccessComponent
        Dim dvwData As DataView

        'Use a data access component to execute the command and build the data set.
        objDac = New DataAccessComponent

        'Retrieve data.
        dvwData = objDac.Retrieve("tellera_RES_AIU_Buildings", "BuildingCode")
        objDac.Dispose()

        'Return the Data view
        Return dvwData

    End Function

    ''' <summary>
    ''' Reads the dates of the selected pattern sorted by Date. It reads dgvDateTotals.RowSelected
    ''' directly, so a totals row must be selected first, which SetAIUDates checks before calling
    ''' it.
    ''' </summary>
    Private Function AIUDates() As DataView
        'Code to retrieve dates in session
        Dim objDac As DataAccessComponent
        Dim objPrms As SqlClient.SqlParameterCollection
        Dim dvwData As DataView

        'Use a data access component to execute the command and build the data set.
        objDac = New DataAccessComponent

        'Get parameters
        objPrms = objDac.ParameterCollection
        objPrms.Add("@EditType", SqlDbType.Int).Value = EditType.[Select]
        objPrms.Add("@SessionID", SqlDbType.Int).Value = objCurrentAIUSession.SessionID
        objPrms.Add("@DayOfWeek", SqlDbType.NVarChar).Value = dgvDateTotals.RowSelected.Cells(0).Value

        'Retrieve data.
        dvwData = objDac.Retrieve("tellera_RES_AIU_Dates", "Date", objPrms)
        objDac.Dispose()
        objPrms = Nothing

        'Return the Data view
        Return dvwData

    End Function

    ''' <summary>
    ''' Reads one totals row per day-of-week pattern in the session, sorted by StartDate; AddDates
    ''' and DeleteDates reselect a row by its index in this order.
    ''' </summary>
    Private Function AIUDateTotals() As DataView
        'Code to retrieve dates in session
        Dim objDac As DataAccessComponent
        Dim objPrms As SqlClient.SqlParameterCollection
        Dim dvwData As DataView

        'Use a data access component to execute the command and build the data set.
        objDac = New DataAccessComponent

        'Get parameters
        objPrms = objDac.ParameterCollection
        objPrms.Add("@SessionID", SqlDbType.Int).Value = objCurrentAIUSession.SessionID

        'Retrieve data.
        dvwData = objDac.Retrieve("tellera_RES_AIU_DateTotals", "StartDate", objPrms)
        objDac.Dispose()
        objPrms = Nothing

        'Return the Data view
        Return dvwData

    End Function

    ''' <summary>
    ''' Reads the building and room code list sorted by building and then room, with
    ''' EditType.Select; unlike the date reads it sends no SessionID.
    ''' </summary>
    Private Function AIURooms() As DataView
        'Code to retrieve rooms in session data file
        Dim objDac As DataAccessComponent
        Dim objPrms As SqlClient.SqlParameterCollection
        Dim dvwData As DataView

        'Use a data access component to execute the command and build the data set.
        objDac = New DataAccessComponent

        'Get parameters
        objPrms = objDac.ParameterCollection
        objPrms.Add("@EditType", SqlDbType.Int).Value = EditType.[Select]

        'Retrieve data.
        dvwData = objDac.Retrieve("tellera_RES_AIU_Rooms", "BuildingCode, RoomCode", objPrms)
        objDac.Dispose()

        'Return the Data view
        Return dvwData

    End Function

    ''' <summary>
    ''' Lets the user pick a bookable room and writes its RoomID to every selected row of dgvRooms
    ''' through AssignRooms.
    ''' </summary>
    Private Sub AssignRoom()
        'Code to retrieve a room and assign selected rows to room
        Dim frmPicker As frmRoomPicker

        Try
            ' When a building was picked before, the picker opens on it, so a run of assignments
            ' stays in one building.
            If intBuildingID <> 0 Then
                'Set building if Building ID was already set
                'Create the Room Picker Form
                frmPicker = New frmRoomPicker(BuildingViewType.Room, intBuildingID)

            Else
                'Create the Room Picker Form
                frmPicker = New frmRoomPicker
            End If

            'Set properties
            frmPicker.BookableRoomsOnly = True
            frmPicker.IncludeBuildingOther = False
            frmPicker.ExcludeOverrideDescriptionRooms = True

            'Show the form
            If frmPicker.ShowDialog(Me) <> DialogResult.Cancel Then

                'Set local variables
                intBuildingID = frmPicker.BuildingID

                'If more than one row was selected, ask if OK
                If dgvRooms.SelectedRows.Count <> 1 AndAlso MessageBox.Show("Are you sure you want to assign these " & CType(dgvRooms.SelectedRows.Count, String) & " selected items to the same " & Variables.TELLERASettings.RoomTitleSingular & "?", "Assign " & Variables.TELLERASettings.RoomTitleSingular, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    ' Any count other than exactly one selected row asks first, with No as the
                    ' default button; a No closes the picker and changes nothing, while a single
                    ' row is assigned without asking.
                    frmPicker.Dispose()
                    Exit Sub
                End If

                'Add Room
                AssignRooms(frmPicker.RoomID)
            End If

            'Close and destroy the form
            frmPicker.Dispose()
            frmPicker = Nothing

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sends every selected room row with one RoomID as a single update. Picker IDs, -99 for Do Not
    ''' Import and -100 for unassigned all come through here, the last two matching the filters in
    ''' SetAIURooms.
    ''' </summary>
    Private Sub AssignRooms(ByVal intRoomID As Integer)
        'Code to assign room to selected rows

        Dim objDac As DataAccessComponent
        Dim objPrms As SqlClient.SqlParameterCollection
        Dim dst As DataSet
        Dim dtbData As DataTable

        Try
            'Set mouse cursor to HourGlass
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            objDac = New DataAccessComponent

            'Get parameters
            objPrms = objDac.ParameterCollection

            'Create the empty data set
            'Design the Data Set and Table
            dst = New DataSet("Rooms")
            ' GetXml of this set gives a Rooms root with one Data element per selected row,
            ' carrying BuildingCode and RoomCode attributes taken from grid cells 0 and 1.
            dtbData = dst.Tables.Add("Data")
            'Allow the code Columns to be Attributes
            dtbData.Columns.Add("BuildingCode", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            dtbData.Columns.Add("RoomCode", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

            'Get data list
            For Each row As DataGridViewRow In dgvRooms.SelectedRows
                Dim rowData As DataRow
                rowData = dtbData.NewRow
                rowData("BuildingCode") = row.Cells(0).Value
                rowData("RoomCode") = row.Cells(1).Value
                dtbData.Rows.Add(rowData)
            Next

            objPrms.Add("@EditType", SqlDbType.Int).Value = EditType.Update
            ' The room list goes as an Xml parameter, while the date lists elsewhere are sent as
            ' NVarChar text.
            objPrms.Add("@RoomList", SqlDbType.Xml).Value = dst.GetXml
            objPrms.Add("@RoomID", SqlDbType.Int).Value = intRoomID

            objDac.Execute("tellera_RES_AIU_Rooms", objPrms)

            'Set Room list
            dvwRooms = AIURooms()
            ' The room view is fetched again and the current view and building filters reapplied,
            ' so rows whose new RoomID no longer fits the filter leave the grid.
            SetAIURooms()

        Catch ex As System.Exception
            ErrorHandler(ex)
        Finally
            'Set mouse cursor to Default
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Sub DateButtonControl()
        'Code to set the enabling of date buttons

        Try
            btnAddDates.Enabled = dgvDateTotals.RowSelected IsNot Nothing
            btnDeleteDates.Enabled = dgvDates.SelectedRows.Count <> 0
            ' Holidays is enabled only for exactly one selected date whose second cell is not
            ' empty; Nz turns a null cell into an empty string before the test.
            btnHolidays.Enabled = dgvDates.SelectedRows.Count = 1 AndAlso Not Nz(dgvDates.RowSelected.Cells(1).Value, String.Empty) = String.Empty

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the selected dates from the selected pattern, then reloads totals and dates with the
    ''' same totals row selected.
    ''' </summary>
    Private Sub DeleteDates()
        'Code to delete selected dates

        Dim objDac As DataAccessComponent
        Dim objPrms As SqlClient.SqlParameterCollection
        Dim dst As DataSet
        Dim dtbData As DataTable
        Dim intRow As Integer

        Try
            If dgvDates.SelectedRows.Count = 0 Then
                ' An empty selection raises a TELLERAException before any server call, and
                ' ErrorHandler shows it.
                Throw New System.Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            'Set mouse cursor to HourGlass
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            objDac = New DataAccessComponent

            'Get parameters
            objPrms = objDac.ParameterCollection

            'Create the empty data set
            'Design the Data Set and Table
            dst = New DataSet("Dates")
            dtbData = dst.Tables.Add("Data")
            'Allow the Date Column to be an Attribute
            dtbData.Columns.Add("Date", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

            'Get data list
            For Each row As DataGridViewRow In dgvDates.SelectedRows
                Dim rowData As DataRow
                Dim datDate As Date
                ' Cell 0 of dgvDates holds the date; it is turned into the same M/d/yyyy text
                ' AddDates sends, so both build lists of the same shape.
                datDate = row.Cells(0).Value
                rowData = dtbData.NewRow
                rowData("Date") = Format(DateSerial(datDate.Year, datDate.Month, datDate.Day), "M/d/yyyy")
                dtbData.Rows.Add(rowData)
            Next

            'Delete dates
            objPrms.Add("@EditType", SqlDbType.Int).Value = EditType.Remove
            objPrms.Add("@SessionID", SqlDbType.Int).Value = objCurrentAIUSession.SessionID
            ' The pattern key is read from the selected totals row, which must still be selected
            ' here because the dates shown belong to it.
            objPrms.Add("@DayOfWeek", SqlDbType.NVarChar).Value = dgvDateTotals.RowSelected.Cells(0).Value
            objPrms.Add("@DateList", SqlDbType.NVarChar).Value = dst.GetXml

            objDac.Execute("tellera_RES_AIU_Dates", objPrms)

            'Refresh datasets
            intRow = dgvDateTotals.RowSelected.Index
            dvwDateTotals = AIUDateTotals()
            SetAIUDateTotals()
            dgvDateTotals.Rows(intRow).Selected = True
            SetAIUDates()

        Catch ex As System.Exception
            ErrorHandler(ex)
        Finally
            'Set mouse cursor to Default
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Sub EnableNext()
        'Code to set the enabling of the Next button

        Try
            ' Next needs both a file name and a chosen format; this runs when a file is picked and
            ' when the format combo changes.
            btnNext.Enabled = Not txtFileName.Text = String.Empty AndAlso Not cboImportFormat.CheckValueSelected = Constants.EMSIDNothing

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub FillForm()
        'Code to fill the form fields

        Try
            opnSessionData.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            ' Set here so the first Next always parses and uploads the chosen file.
            blnReload = True

            'Set caption
            Me.Text = "Academic Import Utility (" & objCurrentAIUSession.Description & ")"

            'Fill combos
            cboImportFormat.DataSource = FileFormats()
            cboImportFormat.DisplayMember = "Description"
            cboImportFormat.ValueMember = "ID"
            cboView.DataSource = LocalList.ImportDataViews()
            cboView.DisplayMember = "Description"
            cboView.ValueMember = "ID"

            'Set values
            lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular & ":"
            ' dgvDates gets fixed Date and Holiday columns in the user's short-date-plus-day
            ' format before any data is bound; SetAIUDates later puts the date count into the
            ' first header.
            dgvDates.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            dgvDates.Columns.Add("Date", "Date (0)")
            dgvDates.Columns.Add("Holiday", "Holiday")
            dgvDates.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.AllCells)
            dgvDates.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.AllCells)

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the two-row Description and ID list for the format combo; sorting by Description puts
    ''' Fixed Width first, and with AllowNew and AllowDelete off the bound combo cannot add or
    ''' remove rows.
    ''' </summary>
    Private Function FileFormats() As DataView
        'Code to set the values in the Import Format Combo

        Dim dtbData As New DataTable("Data")
        Dim dvwData As New DataView
        Dim drwNew As DataRow

        dtbData.Columns.Add("Description", Type.GetType("System.String"))
        dtbData.Columns.Add("ID", Type.GetType("System.Int32"))

        'New Row
        drwNew = dtbData.NewRow()
        drwNew(0) = "Fixed Width"
        drwNew(1) = FileFormat.FixedWidth
        dtbData.Rows.Add(drwNew)

        'New Row
        drwNew = dtbData.NewRow()
        drwNew(0) = "Tab Delimited"
        drwNew(1) = FileFormat.TabDelmited
        dtbData.Rows.Add(drwNew)

        dvwData.Table = dtbData
        dvwData.Sort = "Description"
        dvwData.AllowNew = False
        dvwData.AllowDelete = False

        Return dvwData

    End Function

    Private Sub GetSessionDataFile()
        'Code to open file dialog for user selection of file

        Try
            If opnSessionData.ShowDialog(Me) = DialogResult.OK Then
                txtFileName.Text = opnSessionData.FileName
                ' Any confirmed pick, even the same path again, marks the data to be read and
                ' uploaded again on the next Next.
                blnReload = True
            End If

            'Enable the Next button
            EnableNext()

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Parses the chosen file into a Data table in the caller's DataSet, puts bad lines into
    ''' dvwErrors and returns True only when the rows may be uploaded; False means an error was
    ''' shown or the user chose not to go on.
    ''' </summary>
    Private Function LoadSessionDataFile(ByRef dst As DataSet) As Boolean
        Dim reader As StreamReader = Nothing
        Try
            'Design the Import File Table
            Dim dtbData As DataTable = dst.Tables.Add("Data")
            reader = New StreamReader(txtFileName.Text)
            Dim drwNew As DataRow
            Dim col As DataColumn
            Dim strLine As String
            Dim strField As String
            Dim intFieldCount As Integer
            Dim intPosition As Integer
            Dim intRowCount As Integer
            Dim intErrorCount As Integer
            Dim blnFirstPass As Boolean
            Dim blnInvalidFormat As Boolean

            'Get file format
            Dim FormatID As FileFormat = cboImportFormat.SelectedValue

            'Create the views and deactivate option buttons
            Dim defaultView As New DataView
            ' Each load starts a new error view, and the error buttons stay off until this load
            ' finds a rejected line.
            dvwErrors = New DataView
            btnViewErrors.Enabled = False
            btnExportErrors.Enabled = False

            'Create File Table Layout and expression
            col = dtbData.Columns.Add("Department", Type.GetType("System.String"))
            col.ColumnMapping = MappingType.Attribute
            col.MaxLength = 10

            col = dtbData.Columns.Add("Course", Type.GetType("System.String"))
            col.ColumnMapping = MappingType.Attribute
            col.MaxLength = 10

            col = dtbData.Columns.Add("SectionNo", Type.GetType("System.String"))
            col.ColumnMapping = MappingType.Attribute
            col.MaxLength = 10

            col = dtbData.Columns.Add("CourseTitle", Type.GetType("System.String"))
            col.ColumnMapping = MappingType.Attribute
            col.MaxLength = 225

            col = dtbData.Columns.Add("Instructor", Type.GetType("System.String"))
            col.ColumnMapping = MappingType.Attribute
            col.MaxLength = 50

            col = dtbData.Columns.Add("Days", Type.GetType("System.String"))
            col.ColumnMapping = MappingType.Attribute
            ' Days is 7 characters wide unless numeric day codes are set and AIUDays without its
            ' commas is longer than 7; for example, 8 code characters make it 14.
            If TELLERASettings.AIUDaysOfWeek = AIUDayRepresention.Numeric Then
                'See if data can have multiple days
                If TELLERASettings.AIUDays.Replace(",", String.Empty).Length > 7 Then
                    col.MaxLength = 14
                Else
                    col.MaxLength = 7
                End If
            Else
                col.MaxLength = 7
            End If

            col = dtbData.Columns.Add("Building", Type.GetType("System.String"))
            col.ColumnMapping = MappingType.Attribute
            col.MaxLength = 10

            col = dtbData.Columns.Add("Room", Type.GetType("System.String"))
            col.ColumnMapping = MappingType.Attribute
            col.MaxLength = 20

            col = dtbData.Columns.Add("StartTime", Type.GetType("System.String"))
            col.ColumnMapping = MappingType.Attribute
            col.MaxLength = 4

            col = dtbData.Columns.Add("EndTime", Type.GetType("System.String"))
            col.ColumnMapping = MappingType.Attribute
            col.MaxLength = 4

            col = dtbData.Columns.Add("StartDate", Type.GetType("System.String"))
            col.ColumnMapping = MappingType.Attribute
            col.MaxLength = 10

            col = dtbData.Columns.Add("EndDate", Type.GetType("System.String"))
            col.ColumnMapping = MappingType.Attribute
            col.MaxLength = 10

            col = dtbData.Columns.Add("SetupCount", Type.GetType("System.String"))
            col.ColumnMapping = MappingType.Attribute
            col.MaxLength = 5

            col = dtbData.Columns.Add("CourseID", Type.GetType("System.String"))
            col.ColumnMapping = MappingType.Attribute
            col.MaxLength = 30

            'Create the Error Table with the same structure
            Dim dtbErrors As DataTable = dtbData.Clone
            col = dtbErrors.Columns.Add("Duplicate", Type.GetType("System.String"))
            col.ColumnMapping = MappingType.Attribute
            col.ColumnName = "Duplicate"
            dvwErrors.Table = dtbErrors

            'Read in the file
            While reader.Peek > -1

                'Initialize variables
                intFieldCount = 0
                intPosition = 0

                'Add new row
                drwNew = dst.Tables(0).NewRow

                Select Case FormatID
                    Case FileFormat.FixedWidth
                        'Fixed Width File
                        strLine = reader.ReadLine

                        If Not blnFirstPass Then
                            blnFirstPass = True
                            ' The first line picks the layout: a line of 237 characters or fewer
                            ' shrinks CourseTitle from 225 to 50, moving every later field 175
                            ' characters left. With a 50-wide title and 14-wide Days the fields
                            ' add up to exactly 237, and with 7-wide Days they add up to 230.
                            If strLine.Length <= 237 Then dst.Tables(0).Columns("CourseTitle").MaxLength = 50
                        End If

                        ' Each column takes MaxLength characters from the running position, so
                        ' Department is characters 1 to 10, Course 11 to 20, SectionNo 21 to 30
                        ' and CourseTitle starts at 31. Mid returns what is left, or an empty
                        ' string, on a short line, and Days (field 5) is not trimmed so its blanks
                        ' keep their places.
                        For Each col In dst.Tables(0).Columns
                            'Exit if over file length
                            If intPosition > strLine.Length Then Exit For

                            'Get field and add to row
                            If intFieldCount = 5 Then
                                'Do not trim Days
                                drwNew.Item(intFieldCount) = Mid(strLine, intPosition + 1, col.MaxLength)
                            Else
                                'Trim everything else
                                drwNew.Item(intFieldCount) = Mid(strLine, intPosition + 1, col.MaxLength).Trim
                            End If

                            'Increment counters
                            intFieldCount = intFieldCount + 1
                            ' The position moves by the column width, not by the length of the
                            ' trimmed value, so short values do not shift the fields after them.
                            intPosition = intPosition + col.MaxLength
                        Next
                    Case FileFormat.TabDelmited
                        ' Tab-delimited fields fill the columns in order from the first; a line
                        ' with more fields than columns throws, and missing trailing fields stay
                        ' null. The title width check above applies only to fixed-width files.
                        For Each strField In reader.ReadLine.Split(CType(vbTab, Char))
                            'Add to row
                            drwNew.Item(intFieldCount) = strField

                            'Increment counters
                            intFieldCount = intFieldCount + 1
                        Next
                End Select

                ' A line is rejected when StartTime, EndTime, Room, Days or Instructor is blank,
                ' or when StartDate or EndDate is filled in but is not a date. A null date is
                ' replaced by today's offset for the IsDate test so it passes, and an empty one
                ' passes through the second test.
                If Trim(CStr(Nz(drwNew.Item("StartTime"), String.Empty))).Length = 0 OrElse Trim(CStr(Nz(drwNew.Item("EndTime"), String.Empty))).Length = 0 OrElse Trim(CStr(Nz(drwNew.Item("Room"), String.Empty))).Length = 0 OrElse Trim(CStr(Nz(drwNew.Item("Days"), String.Empty))).Length = 0 OrElse (Not IsDate(Trim(CStr(Nz(drwNew.Item("StartDate"), TELLERA.Common.Functions.GetTodayOffSet())))) AndAlso Not Trim(CStr(Nz(drwNew.Item("StartDate"), String.Empty))) = String.Empty) OrElse (Not IsDate(Trim(CStr(Nz(drwNew.Item("EndDate"), TELLERA.Common.Functions.GetTodayOffSet())))) AndAlso Not Trim(CStr(Nz(drwNew.Item("EndDate"), String.Empty))) = String.Empty) OrElse Trim(CStr(Nz(drwNew.Item("Instructor"), String.Empty))).Length = 0 Then

                    'Add Row to Errors table
                    intErrorCount = intErrorCount + 1
                    ' Every column except Duplicate is copied by name from the parsed row into the
                    ' error row.
                    Dim drwErrorRow As DataRow = dtbErrors.NewRow
                    For Each col In dtbErrors.Columns
                        If Not col.ColumnName = "Duplicate" Then
                            drwErrorRow(col.ColumnName) = drwNew.Item(col.ColumnName)
                        End If
                    Next
                    dtbErrors.Rows.Add(drwErrorRow)
                Else
                    ' A blank CourseID is built from the trimmed department, course and section;
                    ' MATH, 101 and 01 give MATH10101.
                    If Nz(drwNew.Item("CourseID"), String.Empty).ToString.Trim = String.Empty Then
                        drwNew.Item("CourseID") = Trim(CStr(drwNew.Item("Department"))) & Trim(CStr(drwNew.Item("Course"))) & Trim(CStr(drwNew.Item("SectionNo")))
                    End If
                    ' An empty SetupCount becomes 0, stored as text in the string column.
                    If Nz(drwNew.Item("SetupCount"), String.Empty) = String.Empty Then
                        drwNew.Item("SetupCount") = 0
                    End If
                    'Change Days to _ from spaces
                    drwNew.Item("Days") = Replace(Nz(drwNew.Item("Days"), String.Empty), " ", "_")

                    'Add Row to data table
                    dst.Tables(0).Rows.Add(drwNew)
                    dst.Tables(0).DefaultView.RowFilter = String.Empty
                End If
            End While
            ' The reader is closed here when parsing succeeds and in the Catch when it fails.
            reader.Close()

            defaultView.Table = dst.Tables(0)
            ' intRowCount counts accepted rows only; when there are no accepted and no rejected
            ' lines the file is reported as empty.
            intRowCount = defaultView.Table.Rows.Count
            ' Every accepted row has a non-blank StartTime, so this view holds all of them; an
            ' empty view after a non-empty file means every line was rejected, which is reported
            ' as an invalid format.
            defaultView.RowFilter = "StartTime Is Not Null"

            'Check for no data
            If intErrorCount = 0 AndAlso intRowCount = 0 Then
                Throw New System.Exception("Session Data Import file contains no data.", Variables.TELLERAException)
            End If

            'Check for valid layout
            If defaultView.Count = 0 Then
                blnInvalidFormat = True
            Else
                Dim drwCheck As DataRowView = defaultView.Item(0)

                ' The first accepted row's StartTime must be at least four characters long, and
                ' its first four must read as HH:MM; 0830 becomes 08:30 and passes, while 830
                ' fails. Only this one row is checked.
                If drwCheck("StartTime").Length < 4 OrElse Not IsDate(Mid(CStr(drwCheck("StartTime")), 1, 2) & ":" & Mid(CStr(drwCheck("StartTime")), 3, 2)) Then
                    blnInvalidFormat = True
                End If
            End If

            If blnInvalidFormat Then
                cboImportFormat.Focus()
                Throw New System.Exception("File format is invalid.", Variables.TELLERAException)
            End If

            'Check for error rows
            If intErrorCount <> 0 Then
                'Set views
                btnViewErrors.Enabled = True
                ' The view and export buttons are enabled before the prompt, so the rejected rows
                ' stay open to review even when the user answers No.
                btnExportErrors.Enabled = True

                'Allow user to ignore error rows
                If MessageBox.Show(CStr(intErrorCount) & " record(s) cannot be imported due to missing/invalid data in one or more fields or the record is a duplicate. Do you wish to continue?", "Import Records", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    Return False
                End If
            End If

            'Filter rows outside of the Session Range
            defaultView.RowFilter = "(StartDate Is Not Null AND StartDate <> '' AND (CONVERT(StartDate, 'System.DateTime') < '" & CStr(objCurrentAIUSession.StartDate) & "' OR CONVERT(StartDate, 'System.DateTime') > '" & CStr(objCurrentAIUSession.EndDate) & "')) OR (EndDate Is Not Null AND EndDate <> '' AND (CONVERT(EndDate, 'System.DateTime') < '" & CStr(objCurrentAIUSession.StartDate) & "' OR CONVERT(EndDate, 'System.DateTime') > '" & CStr(objCurrentAIUSession.EndDate) & "'))"
            ' The filter keeps rows whose non-empty StartDate or EndDate, converted to DateTime,
            ' falls outside the session start and end dates, which are written into the filter
            ' with CStr. Any match asks the user, with No as the default button, and No stops the
            ' load.
            If defaultView.Count > 0 AndAlso MessageBox.Show("Data File contains data that is not within the Session Start and End Dates. Is it OK to continue?", "Import Records", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Return False

            'Return success
            Return True

        Catch ex As System.Exception
            ' The reader may still be open when parsing throws, so it is closed before the error
            ' is shown and False returned.
            If reader IsNot Nothing Then reader.Close()
            ErrorHandler(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Moves one step forward: file panel to rooms, rooms to dates, and from dates it runs the
    ''' import and closes the form.
    ''' </summary>
    Private Sub MoveNext()
        'Code to post data to the server and perform other window navigation functions

        Dim objDac As DataAccessComponent
        Dim objPrms As SqlClient.SqlParameterCollection
        Dim dvwBooking As DataView
        Dim dvwDuplicates As DataView

        Try
            'Use a data access component to execute the commands
            objDac = New DataAccessComponent

            'Get parameters
            objPrms = objDac.ParameterCollection

            'Set mouse cursor to HourGlass
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            'Determine which screen is visible and the buttons to be enabled
            btnPrevious.Visible = True

            'Check import status
            If pnlFile.Visible Then
                ' The file is parsed and uploaded only when blnReload is set; going back to the
                ' file panel and on again without a new pick keeps the data already uploaded.
                If blnReload Then
                    Dim dst As DataSet
                    dst = New DataSet("SessionData")
                    If LoadSessionDataFile(dst) Then
                        'Store Data
                        objPrms.Add("@SessionData", SqlDbType.Xml).Value = dst.GetXml
                        objPrms.Add("@SessionID", SqlDbType.Int).Value = objCurrentAIUSession.SessionID

                        ' NoTimeOut is set on the DataAccessComponent type, not on this instance,
                        ' so it is turned off right after the long call and again in Finally in
                        ' case the call throws.
                        DataAccessComponent.NoTimeOut = True
                        objDac.Execute("tellera_RES_AIU_LoadImportData", objPrms)
                        DataAccessComponent.NoTimeOut = False

                        'Dispose of the component
                        objDac.Dispose()
                        objDac = Nothing
                        objPrms = Nothing
                    Else
                        ' A failed or declined load keeps the file panel on show and hides
                        ' Previous again, which was made visible at the start of this method.
                        btnPrevious.Visible = False
                        Exit Sub
                    End If
                    dst.Dispose()
                    dst = Nothing

                    'Set Pattern
                    dvwDateTotals = AIUDateTotals()
                    ' Totals, rooms and buildings are read only after the upload, so each one
                    ' reflects the new data.
                    dvwRooms = AIURooms()

                    'Set Building List
                    cboBuilding.DataSource = AIUBuildings()
                    cboBuilding.DisplayMember = "BuildingCode"

                    'Set control flag
                    blnReload = False
                End If

                pnlRooms.Visible = True
                pnlFile.Visible = False
                'Set window caption
                SetAIURooms()
                Me.Text = "Academic Import Utility (" & objCurrentAIUSession.Description & ")"

            ElseIf pnlRooms.Visible Then
                ' Entering the dates panel binds the totals and renames Next to Finish;
                ' MovePrevious puts the Next label back.
                pnlDates.Visible = True
                pnlRooms.Visible = False
                'Set window caption
                SetAIUDateTotals()
                btnNext.Text = "&Finish"
                Me.Text = "Academic Import Utility (" & objCurrentAIUSession.Description & ")"
            Else
                'Create bookings
                objPrms.Add("@SessionID", SqlDbType.Int).Value = objCurrentAIUSession.SessionID

                ' Creating reservations and both follow-up reads use one parameter collection
                ' holding only @SessionID, all with the timeout lifted.
                DataAccessComponent.NoTimeOut = True
                objDac.Execute("tellera_RES_AIU_CreateReservations", objPrms)
                'Check for Booking Conflicts
                dvwBooking = objDac.Retrieve("tellera_RES_AIU_BookingConflicts", "Date, Start, Room", objPrms)
                'Check for Course Duplicates
                dvwDuplicates = objDac.Retrieve("tellera_RES_AIU_Duplicates", "Dept, Course, Section", objPrms)
                DataAccessComponent.NoTimeOut = False

                'Dispose of the component
                objDac.Dispose()
                objDac = Nothing
                objPrms = Nothing

                MessageBox.Show("Session has been imported successfully.", "Academic Import", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Conflicts and duplicates open in a separate MDI child of BaseForm, so the lists
                ' stay open after this wizard closes.
                If dvwBooking.Count > 0 OrElse dvwDuplicates.Count > 0 Then
                    Dim frmConflicts As New frmAIUBookingConflicts
                    frmConflicts.MdiParent = DataAccessComponent.BaseForm
                    frmConflicts.Bookings = dvwBooking
                    frmConflicts.Duplicates = dvwDuplicates
                    frmConflicts.Show()
                End If
                'close window and return
                Me.Close()
            End If

        Catch ex As System.Exception
            ErrorHandler(ex)
        Finally
            DataAccessComponent.NoTimeOut = False
            'Set mouse cursor to Default
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Steps back one panel; from the file panel it does nothing, and Previous is hidden there.
    ''' </summary>
    Private Sub MovePrevious()
        'Code to set the active panel, and perform window navigation

        Try
            If pnlDates.Visible Then
                pnlRooms.Visible = True
                pnlDates.Visible = False
                btnNext.Text = "&Next >"
                Me.Text = "Academic Import Utility (" & objCurrentAIUSession.Description & ")"
            ElseIf pnlRooms.Visible Then
                pnlFile.Visible = True
                pnlRooms.Visible = False
                btnPrevious.Visible = False
                Me.Text = "Academic Import Utility (" & objCurrentAIUSession.Description & ")"
            End If

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub RoomButtonControl()
        'Code to set the enabling of room buttons

        Try
            ' Assign, Unassign and Do Not Import all need at least one selected room row.
            btnAssignRoom.Enabled = Not (dgvRooms.SelectedRows.Count = 0)
            btnUnassign.Enabled = Not (dgvRooms.SelectedRows.Count = 0)
            btnDoNotImport.Enabled = Not (dgvRooms.SelectedRows.Count = 0)

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the dates grid for the selected totals row, or clears it when none is selected, which
    ''' also keeps AIUDates from reading a missing selection.
    ''' </summary>
    Private Sub SetAIUDates()
        Try
            'Clear or fill the dates list
            If dgvDateTotals.RowSelected Is Nothing Then
                dgvDates.Clear()
            Else
                dgvDates.DataSource = AIUDates()
                ' The header carries the count, so twelve dates give Date (12).
                dgvDates.Columns(0).HeaderText = "Date (" & CType(dgvDates.Rows.Count, String) & ")"

                'Size the first column
                If Not dgvDates.ColumnsSaved Then
                    dgvDates.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                End If

                'Enable disable dates buttons
                DateButtonControl()
            End If

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetAIUDateTotals()
        Dim strFilter As String
        Try
            'Set the filter and sort
            strFilter = dvwDateTotals.RowFilter
            dgvDateTotals.DataSource = dvwDateTotals
            dgvDateTotals.Columns(0).HeaderText = "Dates (" & CType(dgvDateTotals.Rows.Count, String) & ")"

            'Size the first column
            If Not dgvDateTotals.ColumnsSaved Then
                dgvDateTotals.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            'Set Conflict Color
            dvwDateTotals.RowFilter = "[Number Of Days] = 0"
            If dvwDateTotals.Count <> 0 Then
                For Each row As DataGridViewRow In dgvDateTotals.Rows
                    If row.Cells(1).Value = "0" Then
                        row.DefaultCellStyle.ForeColor = Color.OrangeRed
                    End If
                Next
            End If
            ' Putting the saved filter back returns the view to the rows it had before the check.
            dvwDateTotals.RowFilter = strFilter

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetAIURooms()
        'Code to set data for the rooms table
        Dim strFilter As String

        Try
            'Use filter to show particular VIEW
            'Convert the selected value to a number & use the default
            strFilter = String.Empty
            ' The view combo maps to RoomID tests: -100 is Unassigned, -99 is Do Not Import,
            ' Assigned is any other value, and All adds no test.
            Select Case CType(cboView.SelectedValue, ImportDataCrossReferenceView)
                Case ImportDataCrossReferenceView.All
                    strFilter = String.Empty
                Case ImportDataCrossReferenceView.Assigned
                    strFilter = "RoomID NOT IN (" & CType(-100, String) & "," & CType(-99, String) & ")"
                Case ImportDataCrossReferenceView.DoNotImport
                    strFilter = "RoomID = " & CType(-99, String)
                Case ImportDataCrossReferenceView.Unassigned
                    strFilter = "RoomID = " & CType(-100, String)
            End Select

            'Set the filter and sort
            If cboBuilding.Text <> "(all)" Then
                If strFilter = String.Empty Then
                    strFilter = "BuildingCode = '" & cboBuilding.Text.Replace("'", "''") & "'"
                Else
                    strFilter = strFilter & " AND BuildingCode = '" & cboBuilding.Text.Replace("'", "''") & "'"
                End If
            End If
            dvwRooms.RowFilter = strFilter
            dgvRooms.DataSource = dvwRooms
            ' The first header shows the filtered row count; the imported codes are in columns 0
            ' and 1, and columns 2 and 3 are headed as the TELLERA building and room.
            dgvRooms.Columns(0).HeaderText = Variables.TELLERASettings.BuildingTitleSingular & " (" & CType(dgvRooms.Rows.Count, String) & ")"
            dgvRooms.Columns(1).HeaderText = Variables.TELLERASettings.RoomTitleSingular
            dgvRooms.Columns(2).HeaderText = "TELLERA " & Variables.TELLERASettings.BuildingTitleSingular
            dgvRooms.Columns(3).HeaderText = "TELLERA " & Variables.TELLERASettings.RoomTitleSingular

            'Size the first four columns
            If Not dgvRooms.ColumnsSaved Then
                dgvRooms.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvRooms.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvRooms.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvRooms.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
            ' Button states follow the selection of the newly bound grid.
            RoomButtonControl()

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the holiday dialog for the date in cell 0 of the one selected row, with the MDI parent
    ''' as the dialog's owner.
    ''' </summary>
    Private Sub ViewHolidays()
        'Code to view holidays for selected date

        Dim frmView As frmHolidays

        Try
            'Get the selected row
            If dgvDates.SelectedRows.Count = 0 Then
                Throw New System.Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            'Create the Special Dates Form
            frmView = New frmHolidays(dgvDates.RowSelected.Cells(0).Value, -1)

            'show in a dialog
            frmView.ShowDialog(Me.MdiParent)
            frmView.Dispose()
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the rejected rows of the last load as XML; it does nothing before any load has been
    ''' tried.
    ''' </summary>
    Private Sub ExportErrors()
        'Code to export error data
        Dim strFileName As String
        Dim dst As DataSet

        Try
            'Get data
            If Not dvwErrors Is Nothing Then
                strFileName = TELLERA.Common.BaseObjects.Functions.GetSaveFile(Me, "Academic Import Errors", "XML", ".xml")
                ' An empty name from the save dialog ends the export. Otherwise the error table is
                ' copied, since a DataTable can belong to only one DataSet, and written with
                ' append set to False, which replaces any existing file.
                If strFileName = String.Empty Then Exit Sub

                'Create the dataset
                dst = New DataSet("ImportErrors")

                'Add a copy of the error table
                dst.Tables.Add(dvwErrors.Table.Copy)

                'Write the file
                My.Computer.FileSystem.WriteAllText(strFileName, dst.GetXml, False)

                'Display message
                MessageBox.Show("Errors exported successfully.", "Export", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Event Handlers "

    'Navigation controls
    Private Sub btnFileSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileSearch.Click
        GetSessionDataFile()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        MoveNext()
    End Sub

    'Room Picker Buttons
    Private Sub btnAssignRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssignRoom.Click, dgvRooms.DoubleClick
        ' Double-clicking the rooms grid also runs AssignRoom.
        AssignRoom()
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        MovePrevious()
    End Sub

    Private Sub cboView_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBuilding.SelectionChangeCommitted, cboBuilding.SelectedValueValidated, cboView.SelectionChangeCommitted, cboView.SelectedValueValidated
        ' One handler serves both the view and building combos, on a committed selection and on a
        ' validated value, and reapplies only the room filter.
        SetAIURooms()
    End Sub

    ''' <summary>
    ''' After a Yes, the selected rows get RoomID -99, which SetAIURooms lists under Do Not Import.
    ''' </summary>
    Private Sub btnDoNotImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDoNotImport.Click
        Try
            'Code to set selected rows to 'Do Not import'
            If dgvRooms.SelectedRows.Count = 0 Then
                Throw New System.Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            'Ask if OK
            If MessageBox.Show("Are you sure you want to set the selected " & TELLERASettings.RoomTitlePlural & " to 'Do Not Import'?", "Assign " & TELLERASettings.RoomTitlePlural, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
                Exit Sub
            End If

            'Assign selection with -99
            AssignRooms(-99)

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' After a Yes, the selected rows get RoomID -100, the Unassigned value in SetAIURooms.
    ''' </summary>
    Private Sub btnUnassign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUnassign.Click
        Try
            'Code to unassign selected rows
            If dgvRooms.SelectedRows.Count = 0 Then
                Throw New System.Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            'Ask if OK
            If MessageBox.Show("Are you sure you want to Unassign the selected " & TELLERASettings.RoomTitlePlural & "?", "Assign " & TELLERASettings.RoomTitlePlural, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
                Exit Sub
            End If

            'Assign selection with -100
            AssignRooms(-100)

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

    'Dates buttons
    Private Sub dgvDateTotals_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvDateTotals.SelectionChanged
        ' Each change of the totals selection reads that pattern's dates from the server again.
        SetAIUDates()
    End Sub

    Private Sub dgvDates_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvDates.SelectionChanged
        DateButtonControl()
    End Sub

    Private Sub btnAddDates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDates.Click
        AddDates()
    End Sub

    Private Sub btnDeleteDates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteDates.Click
        DeleteDates()
    End Sub

    'File buttons
    Private Sub cboImportFormat_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboImportFormat.SelectionChangeCommitted, cboImportFormat.SelectedValueValidated
        ' A format change checks again whether Next can be enabled.
        EnableNext()
    End Sub

    Private Sub dgvRooms_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvRooms.SelectionChanged
        RoomButtonControl()
    End Sub

    Private Sub btnViewErrors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewErrors.Click
        ' The error report is fed dvwErrors, the rejected rows of the last load; its button is
        ' enabled only once a load finds such rows.
        Try
            'Display error report
            Report = New rptAIUImportErrors
            ReportDataSource = dvwErrors
            RunReport()

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub btnHolidays_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHolidays.Click
        ViewHolidays()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnExportErrors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportErrors.Click
        ExportErrors()
    End Sub

#End Region

End Class
