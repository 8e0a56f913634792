' Lets the user choose which analysis columns to show, and in what order, from a list built from
' the BrowseFieldType values plus the user-defined fields of several parent types. On load,
' SetFieldList builds one DataTable row for each listable field, and FillForm marks the columns
' passed to the constructor. Every edit (add, remove, move up or move down) finds its rows through
' dvwFields by setting its RowFilter and changes their Selected and Sequence values.
' SetDisplayFields then rebinds both grids to fresh copies of the table. Among the selected rows,
' Sequence is kept equal to each row's position in dgvSelected, and the move logic relies on that.
' OK rewrites the list passed to the constructor from dgvSelected's rows, in displayed order, and
' returns DialogResult.OK.
#Region " Imports "

Imports TELLERA.Common
Imports TELLERA.Common.List
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Constants

#End Region

Public Class frmAnalysisColumns

#Region " frmAnalysis_Load "

#Region " Members "

    'private members
    Private dvwFields As DataView
    ''' <summary>
    ''' Holds the caller's list object itself rather than a copy, so the clear and refill in
    ''' SaveColumns change the list the caller passed in.
    ''' </summary>
    Private gobjSelectedColumns As List(Of AnalysisField)
    ''' <summary>
    ''' Values from the table's ID column for rows added through AddDisplayFields, less those
    ''' removed one by one. Columns marked by FillForm are not recorded here.
    ''' </summary>
    Private gintSelectedColumnIDs As New List(Of Integer)

#End Region

#Region " Properties "

    ''' <summary>
    ''' The caller reads the chosen columns back through this property, which returns the same list
    ''' object that was given to the constructor.
    ''' </summary>
    Public ReadOnly Property SelectedColumns() As List(Of AnalysisField)
        Get
            Return gobjSelectedColumns
        End Get
    End Property

#End Region

#Region " Constructor "

    ''' <summary>
    ''' Only stores the list. The field table is not built until the Load handler calls FillForm.
    ''' </summary>
    Public Sub New(ByVal gobjColumns As List(Of AnalysisField))

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        gobjSelectedColumns = gobjColumns
    End Sub

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Runs from the Load handler. It builds the table, marks the passed columns in it, then
    ''' rebinds the grids so the marks show.
    ''' </summary>
    Private Sub FillForm()
        Try
            ' SetFieldList already binds both grids once with nothing selected, so the call to
            ' SetDisplayFields at the end is what shows the marked columns.
            Me.SetFieldList()

            ' Starts at 0 and advances only on a match, so skipped columns leave no gap. For
            ' example, passing A, then an unlisted B, then C gives A Sequence 0 and C Sequence 1.
            Dim i As Integer
            For Each objColumn As AnalysisField In gobjSelectedColumns
                ' Each passed column is matched to a listed row by its FieldID and UDFID pair, and
                ' one with no listed row is skipped. The order passed becomes Sequence 0, 1, 2 and so on.
                dvwFields.RowFilter = "FieldID = " & objColumn.Field & " AND UDFID = " & objColumn.UDFID
                ' A pair passed twice matches the same row, and the row keeps the later number.
                ' For example, A, A, B gives A Sequence 1 and B Sequence 2, and 0 is left unused.
                If dvwFields.Count > 0 Then
                    dvwFields.Item(0)("Selected") = 1
                    dvwFields.Item(0)("Sequence") = i
                    i += 1
                End If
            Next

            Me.SetDisplayFields()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Turns the rows of dgvSelected back into AnalysisField objects in the caller's list, then
    ''' closes the dialog with OK.
    ''' </summary>
    Private Sub SaveColumns()
        Try
            ' This empties the caller's list first. If a conversion below throws, ErrorHandler
            ' gets the exception and the form stays open with the list empty or partly rebuilt.
            gobjSelectedColumns.Clear


            Dim gobjColumn As BaseObjects.AnalysisField
            ' Rows arrive in dgvSelected's display order, which SetDisplayFields sorts by
            ' Sequence, so that order becomes the saved column order.
            For Each objRow As DataGridViewRow In dgvSelected.Rows
                gobjColumn = New BaseObjects.AnalysisField
                gobjColumn.Field = CType(objRow.Cells("FieldID").Value, Constants.BrowseFieldType)
                gobjColumn.UDFID = CInt(objRow.Cells("UDFID").Value)
                ' MultiSelect is stored as a number, and CBool turns any nonzero value into True.
                ' Generic fields always carry 0 here.
                gobjColumn.MultiSelectUDF = CBool(objRow.Cells("MultiSelect").Value)
                gobjSelectedColumns.Add(gobjColumn)
            Next
            ' Setting DialogResult before Close lets a caller that used ShowDialog tell OK apart
            ' from Cancel.
            DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ' ****************************************************************************
    ' Method   : MoveFieldsUp
    ' Comments : Moves the selected fields up one position
    ' Params   :
    ' Returns  :
    ' Throws   : Standard error handler
    ' ****************************************************************************
    Private Sub MoveFieldsUp()
        Try
            ' The selected rows and their IDs are captured before anything changes.
            ' SetDisplayFields rebinds dgvSelected, which loses the selection, and the IDs are
            ' used afterwards to select the same rows again.
            Dim lstSelectedRows As New List(Of DataGridViewRow)
            Dim lstSelectedIds As New List(Of Integer)
            Dim intBottomUnselectedSequence As Integer = dgvSelected.Rows.Count
            'get the selected rows
            For Each dgvSelectedRow As DataGridViewRow In dgvSelected.SelectedRows
                lstSelectedRows.Add(dgvSelectedRow)
                lstSelectedIds.Add(CInt(dgvSelectedRow.Cells("ID").Value))

                'get starting points to work with
                If dgvSelectedRow.Cells("Sequence").Value < intBottomUnselectedSequence Then
                    intBottomUnselectedSequence = CInt(dgvSelectedRow.Cells("Sequence").Value + 1)
                End If
            Next
            'get the unselected id above the selection
            Dim intTopUnselectedId As Integer = CInt(dgvSelected.Rows(intBottomUnselectedSequence - 2).Cells("ID").Value)

            'set selected indexes to be minus one
            For Each objRow As DataGridViewRow In lstSelectedRows
                ' dgvSelected is bound to a copy of the table, so each grid row's real table row
                ' is found through dvwFields by its unique ID before it is edited.
                dvwFields.RowFilter = "ID = " & objRow.Cells("ID").Value
                If dvwFields.Count = 1 Then
                    ' Every selected row moves up one place. The unselected rows sitting above the
                    ' selected runs are moved down in the next loop, so the Sequence values stay 0
                    ' to n-1 with no repeats.
                    dvwFields.Item(0)("Sequence") -= 1
                End If
            Next

            'move each unselected row above a selected run to the bottom of that run
            For Each dgvRow As DataGridViewRow In dgvSelected.Rows
                ' Grid indexes and Selected flags still show the layout from before the edits
                ' above, because the grid is not rebound until SetDisplayFields. btnMoveUp is
                ' disabled when row 0 is selected, so each run has an unselected row above it.
                If Not dgvRow.Selected AndAlso dgvRow.Index < dgvSelected.Rows.Count - 1 AndAlso dgvSelected.Rows(dgvRow.Index + 1).Selected Then
                    Dim intRunEnd As Integer = dgvRow.Index + 1
                    Do While intRunEnd < dgvSelected.Rows.Count - 1 AndAlso dgvSelected.Rows(intRunEnd + 1).Selected
                        intRunEnd += 1
                    Loop
                    dvwFields.RowFilter = "ID = " & dgvRow.Cells("ID").Value
                    If dvwFields.Count = 1 Then
                        ' Example: rows 2, 3 and 4 with 3 and 4 selected; the block becomes 2 and
                        ' 3, and the displaced row takes 4, the last Sequence of the run.
                        dvwFields.Item(0)("Sequence") = intRunEnd
                    End If
                End If
            Next
            ' Commits the edits before SetDisplayFields copies the table for display.
            dvwFields.Table.AcceptChanges()
            Me.SetDisplayFields()
            'reselect rows
            dgvSelected.ClearSelection()
            For Each intId As Integer In lstSelectedIds
                ' Passes each captured ID to SelectItem so the moved rows can be selected again on
                ' the rebound grid.
                dgvSelected.SelectItem(intId)
            Next
            ' The selection may now touch the top or the bottom row, so the move buttons are
            ' recalculated.
            Me.SetMoveButtons()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ' ****************************************************************************
    ' Method   : MoveFieldsDown
    ' Comments : Moves the selected fields down one position
    ' Params   :
    ' Returns  :
    ' Throws   : Standard error handler
    ' ****************************************************************************
    Private Sub MoveFieldsDown()
        Try
            Dim lstSelectedRows As New List(Of DataGridViewRow)
            Dim lstSelectedIds As New List(Of Integer)
            Dim intTopUnselectedSequence As Integer = -1
            'get the selected rows
            For Each dgvSelectedRow As DataGridViewRow In dgvSelected.SelectedRows
                lstSelectedRows.Add(dgvSelectedRow)
                lstSelectedIds.Add(CInt(dgvSelectedRow.Cells("ID").Value))
                'get starting points to work with
                If dgvSelectedRow.Cells("Sequence").Value > intTopUnselectedSequence Then
                    intTopUnselectedSequence = CInt(dgvSelectedRow.Cells("Sequence").Value)
                End If
            Next
            'get the bottom  unselected id
            Dim intBottomUnselectedId As Integer = CInt(dgvSelected.Rows(intTopUnselectedSequence + 1).Cells("ID").Value)

            'incrase selected idexes by one
            For Each objRow As DataGridViewRow In lstSelectedRows
                dvwFields.RowFilter = "ID = " & objRow.Cells("ID").Value
                If dvwFields.Count = 1 Then
                    ' Mirrors MoveFieldsUp: every selected row moves down one place. This relies
                    ' on the last row not being selected, which SetMoveButtons ensures by
                    ' disabling btnMoveDown in that case.
                    dvwFields.Item(0)("Sequence") += 1
                End If
            Next

            'move each unselected row below a selected run to the top of that run
            For Each dgvRow As DataGridViewRow In dgvSelected.Rows
                ' Each unselected row directly below a selected run takes the run's first index.
                ' For example, with rows 0 to 4 and rows 1 and 2 selected, those become 2 and 3,
                ' while row 3 walks back to the run start and takes Sequence 1.
                If Not dgvRow.Selected AndAlso dgvRow.Index > 0 AndAlso dgvSelected.Rows(dgvRow.Index - 1).Selected Then
                    Dim intRunStart As Integer = dgvRow.Index - 1
                    Do While intRunStart > 0 AndAlso dgvSelected.Rows(intRunStart - 1).Selected
                        intRunStart -= 1
                    Loop
                    dvwFields.RowFilter = "ID = " & dgvRow.Cells("ID").Value
                    If dvwFields.Count = 1 Then
                        dvwFields.Item(0)("Sequence") = intRunStart
                    End If
                End If
            Next
            dvwFields.Table.AcceptChanges()
            Me.SetDisplayFields()
            'reselect rows
            dgvSelected.ClearSelection()
            For Each intId As Integer In lstSelectedIds
                dgvSelected.SelectItem(intId)
            Next
            Me.SetMoveButtons()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A move shifts the whole selection by one place. So Up is off while the first row is
    ''' selected, Down is off while the last row is selected, and both are off when nothing is
    ''' selected, including when the grid is empty.
    ''' </summary>
    Private Sub SetMoveButtons()
        Try
            If dgvSelected.SelectedRows.Count = 0 Then
                btnMoveDown.Enabled = False
                btnMoveUp.Enabled = False
            Else
                btnMoveUp.Enabled = Not dgvSelected.Rows(0).Selected
                btnMoveDown.Enabled = Not dgvSelected.Rows(dgvSelected.Rows.Count - 1).Selected
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds both grids from the current table. Every add, remove, move and search keystroke
    ''' ends here.
    ''' </summary>
    Private Sub SetDisplayFields()
        Try
            'create the availabe view
            Dim dvwAvailable As DataView = New DataView(dvwFields.Table.Copy)
            Dim dvwSelected As DataView = New DataView(dvwFields.Table.Copy)
            ' The search text filters only the available grid; the selected grid always shows
            ' every selected row.
            If txtFieldSearch.Text = String.Empty Then
                dvwAvailable.RowFilter = "Selected = 0"
            Else
                ' Escapes the text for a DataView LIKE filter: quotes are doubled and wildcard or
                ' bracket characters are wrapped in brackets. For example, typing 5% gives Field
                ' LIKE '*5[%]*', and O'B becomes O''B.
                Dim sbSearch As New System.Text.StringBuilder
                For Each chrSearch As Char In Me.txtFieldSearch.Text
                    Select Case chrSearch
                        Case "'"c
                            sbSearch.Append("''")
                        Case "["c, "]"c, "*"c, "%"c
                            sbSearch.Append("[").Append(chrSearch).Append("]")
                        Case Else
                            sbSearch.Append(chrSearch)
                    End Select
                Next
                dvwAvailable.RowFilter = "Selected = 0 AND Field LIKE '*" & sbSearch.ToString & "*'"
            End If
            ' The same order as dvwFields: grouped by Level, then SortSequence, then name.
            dvwAvailable.Sort = "Level, SortSequence, Field"
            dvwSelected.RowFilter = "Selected <> 0"
            ' Sorting by Sequence makes each selected row's grid index equal to its Sequence,
            ' which the move and remove code reads through row indexes.
            dvwSelected.Sort = "Sequence"

            dgvAvailable.DataSource = dvwAvailable
            dgvSelected.DataSource = dvwSelected


            ' Header sorting is turned off on the first two columns so a header click cannot
            ' reorder dgvSelected away from Sequence order.
            CType(dgvSelected.Columns(0), DataGridViewColumn).SortMode = DataGridViewColumnSortMode.NotSortable
            CType(dgvSelected.Columns(1), DataGridViewColumn).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Rebinding replaces the rows and their selection, so the buttons are refreshed to
            ' match.
            SetMoveButtons()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


    ' ****************************************************************************
    ' Method   : SetFieldList
    ' Comments : Populates the list of fields
    ' Params   :
    ' Returns  :
    ' Throws   :
    ' ****************************************************************************
    Private Sub SetFieldList()

        ' The ID column, the ninth of the ten added here, holds a running number unique to each
        ' row. All lookups use it, and both grids use it as their IDColumn.
        Dim objData As New DataTable("Data")
        objData.Columns.Add(New DataColumn("Level", Type.GetType("System.String")))
        objData.Columns.Add(New DataColumn("Field", Type.GetType("System.String")))
        objData.Columns.Add(New DataColumn("FieldID", Type.GetType("System.Int32")))
        objData.Columns.Add(New DataColumn("UDFID", Type.GetType("System.Int32")))
        objData.Columns.Add(New DataColumn("FieldType", Type.GetType("System.Int32")))
        objData.Columns.Add(New DataColumn("Sequence", Type.GetType("System.Int32")))
        objData.Columns.Add(New DataColumn("Selected", Type.GetType("System.Int32")))
        objData.Columns.Add(New DataColumn("SortSequence", Type.GetType("System.Int32")))
        objData.Columns.Add(New DataColumn("ID", Type.GetType("System.Int32")))
        objData.Columns.Add(New DataColumn("MultiSelect", Type.GetType("System.Int32")))

        Dim intId As Integer
        Dim objGenericField As BrowseField = Nothing
        Dim dtView As DataView
        Dim objRow As DataRow
        Dim blnHideField As Boolean
        ' Each BrowseFieldType value is either hidden, expanded into one row per user-defined
        ' field, or listed as a single row.
        For Each FieldId As Constants.BrowseFieldType In System.Enum.GetValues(GetType(Constants.BrowseFieldType))
            blnHideField = False

            'screen out what we don't want
            If FieldId = Constants.BrowseFieldType.NoteCalAbbreviation_ Then
                ' NoteCalAbbreviation_ is shown only when UseCalendarStyles is on.
                If TELLERASettings.UseCalendarStyles = False Then blnHideField = True
            End If
            If FieldId = Constants.BrowseFieldType.RoomCalAbbreviation_ Then
                ' The empty Then branch keeps the field. RoomCalAbbreviation_ is shown when any
                ' one of the three license keys is present.
                If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Modules) OrElse _
                       TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.RoomQuery) OrElse _
                       TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.FloorPlan) Then
                Else
                    blnHideField = True
                End If
            End If

            If FieldId = Constants.BrowseFieldType.GroupTracking_ Then
                If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.GroupTracking) = False Then blnHideField = True
            End If

            ' Both branches set blnHideField, so every value at or above
            ' SYTAREX_DiningMeetingBillingSubtotal_ is left out, whether or not it appears in the
            ' first case list.
            If FieldId >= Constants.BrowseFieldType.SYTAREX_DiningMeetingBillingSubtotal_ Then
                Select Case FieldId
                    Case Constants.BrowseFieldType.SYTAREX_DiningMeetingBillingSubtotal_, Constants.BrowseFieldType.SYTAREX_VideoBillingSubtotal_, Constants.BrowseFieldType.SYTAREX_AudioVisualBillingSubtotal_, Constants.BrowseFieldType.SYTAREX_LaborBillingSubtotal_, _
                    Constants.BrowseFieldType.SYTAREX_AddOnMiscBillingSubtotal_, Constants.BrowseFieldType.SYTAREX_SleepingRoomSubTotalTax1_, Constants.BrowseFieldType.SYTAREX_SleepingRoomSubTotalTax2_, Constants.BrowseFieldType.SYTAREX_SleepingRoomSubTotalTax3_, _
                    Constants.BrowseFieldType.SYTAREX_SleepingRoomSubTotalTax4_, Constants.BrowseFieldType.SYTAREX_MtgRoomTaxOnlyBilling_, Constants.BrowseFieldType.SYTAREX_AVTaxOnlyBilling_, Constants.BrowseFieldType.SYTAREX_LaborTaxOnlyBilling_, _
                    Constants.BrowseFieldType.SYTAREX_AddonMiscTaxOnlyBilling_, Constants.BrowseFieldType.SYTAREX_EventTotal_, Constants.BrowseFieldType.SYTAREX_LeadsBookedOnEventDate_, Constants.BrowseFieldType.SYTAREX_MtgRoomRevGoal_, _
                    Constants.BrowseFieldType.SYTAREX_MtgRoomCostGoal_, Constants.BrowseFieldType.SYTAREX_MtgRoomOrigRev_, Constants.BrowseFieldType.SYTAREX_MtgRoomOrigCost_, Constants.BrowseFieldType.SYTAREX_CateringHardRev_, _
                    Constants.BrowseFieldType.SYTAREX_CateringHardCost_, Constants.BrowseFieldType.SYTAREX_CateringSoftRev_, Constants.BrowseFieldType.SYTAREX_CateringSoftCost_, Constants.BrowseFieldType.SYTAREX_VideoHardRev_, Constants.BrowseFieldType.SYTAREX_VideoHardCost_, _
                    Constants.BrowseFieldType.SYTAREX_VideoSoftRev_, Constants.BrowseFieldType.SYTAREX_VideoSoftCost_, Constants.BrowseFieldType.SYTAREX_AVHardRev_, Constants.BrowseFieldType.SYTAREX_AVHardCost_, Constants.BrowseFieldType.SYTAREX_AVSoftRev_, _
                    Constants.BrowseFieldType.SYTAREX_AVSoftCost_, Constants.BrowseFieldType.SYTAREX_LaborHardRev_, Constants.BrowseFieldType.SYTAREX_LaborHardCost_, Constants.BrowseFieldType.SYTAREX_LaborSoftRev_, Constants.BrowseFieldType.SYTAREX_LaborSoftCost_, _
                    Constants.BrowseFieldType.SYTAREX_AddonMiscHardRev_, Constants.BrowseFieldType.SYTAREX_AddonMiscHardCost_, Constants.BrowseFieldType.SYTAREX_AddonMiscSoftRev_, Constants.BrowseFieldType.SYTAREX_AddonMiscSoftCost_, Constants.BrowseFieldType.SYTAREX_NumPattern_, _
                    Constants.BrowseFieldType.SYTAREX_NumRooms_, Constants.BrowseFieldType.SYTAREX_NumLeads_, Constants.BrowseFieldType.SYTAREX_NumSpecialRequirements_, Constants.BrowseFieldType.SYTAREX_NumAccountNotes_, Constants.BrowseFieldType.SYTAREX_NumBookingNotes_, Constants.BrowseFieldType.SYTAREX_NumROSNotes_, _
                    Constants.BrowseFieldType.SYTAREX_RoomSummaryText_, Constants.BrowseFieldType.SYTAREX_CreatedDate_, Constants.BrowseFieldType.SYTAREX_LastModifiedDate_, Constants.BrowseFieldType.SYTAREX_NumInvoices_, Constants.BrowseFieldType.SYTAREX_FunctionSpaceEventNotes_, _
                    Constants.BrowseFieldType.ARY_Compieted_, Constants.BrowseFieldType.ARY_CompletedUserID_, Constants.BrowseFieldType.ARY_CompletedDate_
                        blnHideField = True
                    Case Else
                        blnHideField = True
                End Select
            End If
            ' These profile fields are shown with the WebEventMgmt key or with a WebUserLimit
            ' above 0.
            If FieldId = Constants.BrowseFieldType.UserAccessProfile_Long_ Or FieldId = Constants.BrowseFieldType.WebUserAccessProfile_ Then
                If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.WebEventMgmt) OrElse _
                       TELLERASettings.WebUserLimit > 0 Then
                Else
                    blnHideField = True
                End If
            End If

            ' Hidden values are skipped before intId advances, so they use up no ID.
            If blnHideField Then
                Continue For
            End If

            Select Case FieldId
                Case Constants.BrowseFieldType.[ReservationUDF], Constants.BrowseFieldType.ChangeGroup_, Constants.BrowseFieldType.BookingUDFs_, _
                Constants.BrowseFieldType.BookingDetailUDFs_, Constants.BrowseFieldType.BookingDetailChangedOverrides_, Constants.BrowseFieldType.[CampusCourseUDF]
                    Select Case FieldId
                        Case Constants.BrowseFieldType.[ReservationUDF]
                            ' Each user-defined group takes its definitions from UDFDefinitions
                            ' for its parent type. The loop below reads Description, ID,
                            ' FieldType, Sequence and AllowMultiSelect from each definition row.
                            dtView = UDFDefinitions(Constants.ParentType.UDFReservation)
                        Case Constants.BrowseFieldType.ChangeGroup_
                            dtView = UDFDefinitions(Constants.ParentType.GroupErrors)
                        Case Constants.BrowseFieldType.BookingUDFs_
                            dtView = UDFDefinitions(Constants.ParentType.UDFBooking)
                        Case Constants.BrowseFieldType.BookingDetailUDFs_
                            dtView = UDFDefinitions(Constants.ParentType.UDFBookingDetail)
                        Case Constants.BrowseFieldType.BookingDetailChangedOverrides_
                            dtView = UDFDefinitions(Constants.ParentType.UDFBookingOverrides)
                        Case Constants.BrowseFieldType.[CampusCourseUDF]
                            dtView = UDFDefinitions(Constants.ParentType.UDFCourse)
                        Case Else
                            dtView = Nothing
                    End Select

                    ' One row for each definition. FieldID holds the group value and UDFID holds
                    ' the definition's ID, which is the pair FillForm matches against the passed
                    ' columns.
                    For Each dvRow As DataRowView In dtView
                        objRow = objData.NewRow
                        Select Case FieldId
                            Case Constants.BrowseFieldType.[ReservationUDF]
                                objRow("Level") = "Reservation"
                            Case Constants.BrowseFieldType.BookingUDFs_
                                ' The Level label for this group comes from the GroupTitleSingular
                                ' setting rather than fixed text.
                                objRow("Level") = TELLERASettings.GroupTitleSingular
                            Case Constants.BrowseFieldType.BookingDetailUDFs_
                                objRow("Level") = "Booking Detail"
                            Case Constants.BrowseFieldType.BookingDetailChangedOverrides_, Constants.BrowseFieldType.ChangeGroup_
                                objRow("Level") = "Booking"
                            Case Constants.BrowseFieldType.[CampusCourseUDF]
                                objRow("Level") = "Course"
                            Case Else
                                objRow("Level") = String.Empty
                        End Select
                        objRow("Field") = dvRow.Item("Description")
                        objRow("FieldID") = FieldId
                        objRow("UDFID") = dvRow.Item("ID")
                        objRow("FieldType") = dvRow.Item("FieldType")
                        objRow("ID") = intId
                        objRow("FieldType") = dvRow.Item("FieldType")
                        objRow("Sequence") = 0
                        ' SortSequence is the definition's Sequence plus one. For example, a
                        ' definition with Sequence 0 gets 1, which sorts after the generic fields
                        ' in the same Level, since they all carry 0.
                        objRow("SortSequence") = dvRow.Item("Sequence") + 1
                        ' On the load path nothing has been added to gintSelectedColumnIDs yet, so
                        ' rows start unselected and FillForm marks the passed columns afterwards.
                        objRow("Selected") = gintSelectedColumnIDs.Contains(intId)
                        objRow("MultiSelect") = dvRow.Item("AllowMultiSelect")
                        objData.Rows.Add(objRow)
                        intId += 1
                    Next

                Case Else
                    objGenericField = New BrowseFieldReservation(Nothing, FieldId)
                    ' A generic field is listed only when its BrowseFieldReservation has a
                    ' non-empty Level.
                    If objGenericField.Level <> "" Then
                        objRow = objData.NewRow
                        objRow("Level") = objGenericField.Level
                        objRow("Field") = objGenericField.FieldName
                        objRow("FieldID") = objGenericField.Field
                        objRow("UDFID") = 0
                        objRow("FieldType") = 0
                        objRow("ID") = intId
                        objRow("Sequence") = 0
                        objRow("SortSequence") = 0
                        objRow("Selected") = gintSelectedColumnIDs.Contains(intId)
                        objRow("MultiSelect") = 0
                        objData.Rows.Add(objRow)
                    End If
                    ' intId advances even when the field is not listed, so IDs can skip numbers;
                    ' only their uniqueness is relied on.
                    intId += 1
            End Select
        Next

        'dispose of obj to free up memory
        objGenericField = Nothing

        ' dvwFields covers the whole table and serves as the one place where rows are edited.
        dvwFields = New DataView(objData)
        dvwFields.Sort = "Level, SortSequence, Field"

        ' 8 is the position of ID among the columns added above.
        Me.dgvAvailable.IDColumn = 8
        Me.dgvSelected.IDColumn = 8

        Me.SetDisplayFields()

    End Sub

    Private Sub AddDisplayFields()

        'add the selected rows
        Try
            ' Numbers the new block counting down from its end. For example, with 3 rows already
            ' selected and 2 picked, the first row enumerated gets Sequence 4 and the second gets
            ' 3, so the block sits after the existing rows.
            Dim intSelectedSequence As Integer = Me.dgvSelected.Rows.Count + Me.dgvAvailable.SelectedRows.Count - 1
            'first update all existing selected fields
            For Each dgvRow As DataGridViewRow In Me.dgvAvailable.SelectedRows
                ' Rows in the available grid belong to a copy of the table, so the matching table
                ' row is found by ID.
                dvwFields.RowFilter = "ID = " & dgvRow.Cells("ID").Value
                If dvwFields.Count = 1 Then
                    dvwFields.Item(0)("Selected") = 1
                    dvwFields.Item(0)("Sequence") = intSelectedSequence
                    ' Avoids recording the same ID twice when a row is added again after being
                    ' removed.
                    If Not Me.gintSelectedColumnIDs.Contains(CInt(dgvRow.Cells("ID").Value)) Then
                        Me.gintSelectedColumnIDs.Add(CInt(dgvRow.Cells("ID").Value))
                    End If
                    intSelectedSequence -= 1
                End If
            Next
            dvwFields.Table.AcceptChanges()

            Me.SetDisplayFields()


        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' With blnRemoveAll set, every selected row is cleared. Otherwise only the rows highlighted in
    ''' dgvSelected are removed, and the rest are renumbered to close the gaps.
    ''' </summary>
    Private Sub RemoveDisplayFields(ByVal blnRemoveAll As Boolean)
        Try


            If blnRemoveAll Then
                For Each dgvRow As DataGridViewRow In Me.dgvSelected.Rows
                    dvwFields.RowFilter = "ID = " & dgvRow.Cells("ID").Value
                    If dvwFields.Count = 1 Then
                        dvwFields.Item(0)("Selected") = 0
                        ' Sequence goes back to 0, the value every unselected row carries, so a
                        ' row added again gets a fresh number from AddDisplayFields.
                        dvwFields.Item(0)("Sequence") = 0
                    End If
                Next
                gintSelectedColumnIDs.Clear()
            Else

                For Each dgvRow As DataGridViewRow In Me.dgvSelected.SelectedRows
                    dvwFields.RowFilter = "ID = " & dgvRow.Cells("ID").Value
                    If dvwFields.Count = 1 Then
                        dvwFields.Item(0)("Selected") = 0
                        dvwFields.Item(0)("Sequence") = 0
                        If gintSelectedColumnIDs.Contains(CInt(dgvRow.Cells("ID").Value)) Then
                            gintSelectedColumnIDs.Remove(CInt(dgvRow.Cells("ID").Value))
                        End If
                    End If
                Next
                'minus the number deleted above for each remaining column
                ' dgvSelected shows a copy of the table, so its cells, indexes and selection still
                ' hold the values from before these edits.
                For Each dgvRow As DataGridViewRow In Me.dgvSelected.Rows
                    ' Remaining rows close the gap by the number removed above them. Example: with
                    ' rows 0 to 4, removing 1 and 3 makes row 2 become 1 and row 4 become 2.
                    If Not dgvRow.Selected Then
                        Dim intRemovedAbove As Integer = 0
                        ' Counts the removed rows above this one, using grid indexes from before
                        ' the edits.
                        For Each dgvSelectedRow As DataGridViewRow In Me.dgvSelected.SelectedRows
                            If dgvSelectedRow.Index < dgvRow.Index Then intRemovedAbove += 1
                        Next
                        dvwFields.RowFilter = "ID = " & dgvRow.Cells("ID").Value
                        If dvwFields.Count = 1 Then
                            dvwFields.Item(0)("Sequence") -= intRemovedAbove
                        End If
                    End If
                Next
            End If
            dvwFields.Table.AcceptChanges()
            Me.SetDisplayFields()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region " Event Handlers "

    ''' <summary>
    ''' The Static flag keeps its value between calls, so focus moves to the search box only on the
    ''' first activation and not each time the form regains focus.
    ''' </summary>
    Private Sub frmAnalysisColumns_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Static blnActivated As Boolean
        Try
            If blnActivated = False Then
                blnActivated = True
                Me.txtFieldSearch.Focus()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The table and both grids are built only once the form loads, from the list given to the
    ''' constructor.
    ''' </summary>
    Private Sub frmAnalysisColumns_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        FillForm()
    End Sub

    ' ****************************************************************************
    ' Method   : btnCancel_Click
    ' Comments : Handles the Button Click event
    ' Params   : ByVal sender As System.Object
    '            ByVal e As System.EventArgs
    ' Returns  :
    ' Throws   :
    ' ****************************************************************************
#Region " btnCancel_Click "

    ''' <summary>
    ''' Closes without calling SaveColumns, so the caller's list keeps the contents it was passed
    ''' with.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

#End Region

#Region " btnOK_Click "

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.SaveColumns()

    End Sub

#End Region

    ''' <summary>
    ''' Each keystroke rebinds both grids from fresh copies, which drops any current row selection
    ''' in them.
    ''' </summary>
    Private Sub txtFieldSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFieldSearch.TextChanged
        Me.SetDisplayFields()
    End Sub

    ''' <summary>
    ''' Double-clicking the available grid adds its selected rows, the same as the add button.
    ''' </summary>
    Private Sub btnAddSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddSelected.Click, dgvAvailable.DoubleClick

        Me.AddDisplayFields()

    End Sub

    ''' <summary>
    ''' Double-clicking the selected grid removes its selected rows, the same as the remove button.
    ''' </summary>
    Private Sub btnRemoveSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveSelected.Click, dgvSelected.DoubleClick

        Me.RemoveDisplayFields(False)

    End Sub

    Private Sub btnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click

        Me.RemoveDisplayFields(True)

    End Sub

    ''' <summary>
    ''' Keeps the move buttons in step with the selection, so a move never starts from the first or
    ''' last row in the direction it would leave the list.
    ''' </summary>
    Private Sub dgvSelected_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvSelected.SelectionChanged
        Me.SetMoveButtons()
    End Sub

    Private Sub btnMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveUp.Click
        Me.MoveFieldsUp()
    End Sub

    Private Sub btnMoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMoveDown.Click
        Me.MoveFieldsDown()
    End Sub

#End Region

#End Region

End Class
