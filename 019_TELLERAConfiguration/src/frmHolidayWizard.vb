' A two-step wizard that gathers holiday dates in an in-memory table and then applies them to
' chosen buildings through one stored procedure call. FillForm builds the table behind
' dvwHolidays. AddHoliday, ImportHolidays and RemoveHoliday edit that table, and FillHolidays
' rebinds it to the grid. Step one (pnlWizard1) shows the holiday list and step two (pnlWizard2)
' the building selection. On Finish both lists are serialized to XML and sent together. EnableNext
' runs after each change so that Next/Finish reflects the visible step.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmHolidayWizard

    ''' <summary>
    ''' The one view over the holiday table, created in FillForm before any other member uses it.
    ''' RemoveHoliday leaves RowFilter set to a single ID, so readers clear the filter first.
    ''' </summary>
    Private dvwHolidays As DataView

    Private Sub frmHolidayWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

#Region "Buttons"

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        MoveNext()
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        MovePrevious()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        AddHoliday()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        RemoveHoliday()
    End Sub

#End Region

#Region "Events"

    Private Sub dgvBuildings_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBuildings.SelectionChanged
        EnableNext()
    End Sub

#End Region

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        ImportHolidays()
    End Sub

    Private Sub FillForm()

        Try
            ' The building list is scoped by the current user's ID.
            dgvBuildings.DataSource = List.Buildings(False, False, False, Variables.TELLERAUser.ID, False, True)

            dgvHolidays.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay

            opnHolidays.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments

            'holidays
            Dim dtbHolidays As New DataTable("Data")
            ' AddHoliday and ImportHolidays fill these columns. ID holds the negative temporary
            ' keys that RemoveHoliday searches by. CalendarStyle is display text, while
            ' CalendarStyleID is the value that gets saved.
            dtbHolidays.Columns.Add("Date", Type.GetType("System.DateTime"))
            dtbHolidays.Columns.Add("Description", Type.GetType("System.String"))
            dtbHolidays.Columns.Add("CalendarStyle", Type.GetType("System.String"))
            dtbHolidays.Columns.Add("Notes", Type.GetType("System.String"))
            dtbHolidays.Columns.Add("ID", Type.GetType("System.Int32"))
            dtbHolidays.Columns.Add("CalendarStyleID", Type.GetType("System.Int32"))
            dvwHolidays = New DataView(dtbHolidays)

            FillHolidays()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub MoveNext()

        Try
            'finish button click
            If pnlWizard2.Visible Then

                Dim Access As New DataAccessComponent
                Dim parms As SqlClient.SqlParameterCollection = Access.ParameterCollection

                'build the holiday xml
                'holidays
                Dim dsHolidays As New DataSet("Holidays")
                Dim dtbHolidays As DataTable = dsHolidays.Tables.Add("Data")
                dtbHolidays.Columns.Add("Date", Type.GetType("System.String"))
                dtbHolidays.Columns.Add("Description", Type.GetType("System.String"))
                dtbHolidays.Columns.Add("Notes", Type.GetType("System.String"))
                dtbHolidays.Columns.Add("CalendarStyleID", Type.GetType("System.String"))

                ' Clears any filter left by RemoveHoliday so that every row is exported.
                dvwHolidays.RowFilter = String.Empty
                For Each dtrView As DataRowView In dvwHolidays
                    Dim dtrHoliday As DataRow = dtbHolidays.NewRow
                    ' Written as month/day/year with no zero padding, so month 3, day 9 becomes
                    ' "3/9/" followed by the year, regardless of the user's display format.
                    dtrHoliday("Date") = CDate(dtrView("Date")).Month & "/" & CDate(dtrView("Date")).Day & "/" & CDate(dtrView("Date")).Year
                    dtrHoliday("Description") = dtrView("Description")
                    dtrHoliday("Notes") = dtrView("Notes")
                    dtrHoliday("CalendarStyleID") = dtrView("CalendarStyleID")
                    dtbHolidays.Rows.Add(dtrHoliday)
                Next

                'set columns for xml
                For Each dtcColumn As DataColumn In dtbHolidays.Columns
                    ' Attribute mapping makes GetXml write each row as a Data element carrying its
                    ' values as attributes instead of child elements.
                    dtcColumn.ColumnMapping = MappingType.Attribute
                Next

                'buildings
                Dim dsBuildings As New DataSet("Buildings")
                Dim dtbBuildings As DataTable = dsBuildings.Tables.Add("Data")
                dtbBuildings.Columns.Add("ID", Type.GetType("System.String"))

                'set columns for xml
                For Each dtcColumn As DataColumn In dtbBuildings.Columns
                    dtcColumn.ColumnMapping = MappingType.Attribute
                Next

                ' When every building row is selected, a single ID of -1 is sent in place of the
                ' individual IDs.
                If dgvBuildings.SelectedRows.Count = dgvBuildings.Rows.Count Then
                    'all rows selected
                    Dim dtrBuilding As DataRow = dtbBuildings.NewRow
                    dtrBuilding("ID") = -1
                    dtbBuildings.Rows.Add(dtrBuilding)
                Else
                    'only selected rows
                    For Each dgrBuilding As DataGridViewRow In dgvBuildings.SelectedRows
                        Dim dtrBuilding As DataRow = dtbBuildings.NewRow
                        dtrBuilding("ID") = dgrBuilding.Cells(dgvBuildings.ColumnsVisible).Value
                        dtbBuildings.Rows.Add(dtrBuilding)
                    Next
                End If

                parms.Add("@HolidayList", SqlDbType.Xml).Value = dsHolidays.GetXml
                parms.Add("@BuildingList", SqlDbType.Xml).Value = dsBuildings.GetXml
                parms.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name

                ' A single call carries both XML lists and the user name. The form closes with OK
                ' only if this returns without an exception. On failure ErrorHandler reports it
                ' and the wizard stays on step two.
                Access.Execute("tellera_CFG_HolidayWizard", parms)

                DialogResult = Windows.Forms.DialogResult.OK
                Close()

            Else

                pnlWizard2.Visible = True
                pnlWizard1.Visible = False
                btnNext.Text = "&Finish"

            End If

            ' After advancing, Previous becomes available and the button state is recomputed
            ' against the building selection.
            btnPrevious.Visible = True
            EnableNext()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub MovePrevious()

        Try
            btnPrevious.Visible = False
            btnNext.Text = "&Next >"
            ' EnableNext below overrides this from step one's holiday count.
            btnNext.Enabled = True
            pnlWizard1.Visible = True
            pnlWizard2.Visible = False
            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub ImportHolidays()

        Dim stmReader As IO.StreamReader = Nothing
        Try
            ' Reading happens only when the dialog returns OK. Each line is expected to be
            ' tab-separated as date, name, description.
            If opnHolidays.ShowDialog(MdiParent) = DialogResult.OK Then

                stmReader = My.Computer.FileSystem.OpenTextFileReader(opnHolidays.FileName)
                Dim strLine As String = stmReader.ReadLine
                While strLine IsNot Nothing

                    Dim dtrHoliday As DataRow = dvwHolidays.Table.NewRow

                    Dim i As Integer = 0
                    ' Fields after the third are ignored, and fields missing from a short line
                    ' leave their columns null.
                    For Each strValue As String In strLine.Split(ControlChars.Tab)

                        Select Case i
                            Case 0 'date
                                ' An unparseable date leaves Date null, which makes the check
                                ' below drop the row.
                                If IsDate(strValue) Then
                                    dtrHoliday("Date") = CDate(strValue)
                                End If
                            Case 1 'name
                                ' The name is capped at 50 characters, so a 60-character name
                                ' keeps only its first 50.
                                If strValue.Length > 50 Then
                                    dtrHoliday("Description") = strValue.Substring(0, 50)
                                Else
                                    dtrHoliday("Description") = strValue
                                End If
                            Case 2 'description
                                dtrHoliday("Notes") = strValue
                        End Select

                        i += 1

                    Next

                    ' Every imported row gets the Standard style with style ID 0.
                    dtrHoliday("CalendarStyle") = "Standard"
                    dtrHoliday("CalendarStyleID") = 0

                    ' Temporary IDs count down below zero. With no negative IDs yet, Compute
                    ' returns null, Nz turns it into 0, and the row gets -1; the next row gets -2.
                    dtrHoliday("ID") = Nz(dvwHolidays.Table.Compute("MIN(ID)", "ID < 0"), 0) - 1

                    'only add rows that have the right data
                    If Nz(dtrHoliday("Date"), Nothing) <> Nothing AndAlso Nz(dtrHoliday("Description"), String.Empty) <> String.Empty Then
                        ' Rows lacking a date or a description are skipped. Since a skipped row is
                        ' never added, it uses up no ID.
                        dvwHolidays.Table.Rows.Add(dtrHoliday)
                    End If

                    'read the next line
                    strLine = stmReader.ReadLine

                End While

                ' The grid is rebound once after the whole file has been read.
                FillHolidays()

            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' The reader is closed in Finally, so the file is released even when a line throws
            ' partway through.
            If stmReader IsNot Nothing Then
                stmReader.Close()
                stmReader.Dispose()
            End If
        End Try

    End Sub

    Private Sub AddHoliday()

        Try
            ' The same negative-ID scheme as the import keeps new rows unique, whichever way they
            ' were added.
            Dim frmHoliday As New frmHolidayWizardAdd
            If frmHoliday.ShowDialog(MdiParent) = DialogResult.OK Then
                Dim dtrHoliday As DataRow = dvwHolidays.Table.NewRow
                dtrHoliday("Date") = frmHoliday.HolidayDate
                dtrHoliday("Description") = frmHoliday.Description
                dtrHoliday("CalendarStyle") = frmHoliday.CalendarStyle
                dtrHoliday("Notes") = frmHoliday.Notes
                dtrHoliday("CalendarStyleID") = frmHoliday.CalendarStyleID
                dtrHoliday("ID") = Nz(dvwHolidays.Table.Compute("MIN(ID)", "ID < 0"), 0) - 1
                dvwHolidays.Table.Rows.Add(dtrHoliday)
            End If
            ' The dialog is disposed whether or not OK was chosen, and the grid is refreshed
            ' either way.
            frmHoliday.Dispose()
            frmHoliday = Nothing
            FillHolidays()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub RemoveHoliday()

        Try
            ' With no selection an exception is thrown for ErrorHandler to show. The confirmation
            ' defaults to No.
            If dgvHolidays.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            Else
                If MessageBox.Show("Is it OK to remove the selected Special Date(s)?", "Remove", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                    Exit Sub
                End If
            End If

            ' IDs are collected first because removing bound rows while walking SelectedRows would
            ' change that collection mid-loop.
            Dim lstIDs As New List(Of Integer)
            For Each dgrSelected As DataGridViewRow In dgvHolidays.SelectedRows
                lstIDs.Add(CInt(dgrSelected.Cells("ID").Value))
            Next

            For Each intID As Integer In lstIDs
                ' The filter isolates the row with this ID, and the count check skips IDs that no
                ' longer match. FillHolidays clears the filter afterwards.
                dvwHolidays.RowFilter = "ID = " & intID
                If dvwHolidays.Count = 1 Then
                    dvwHolidays.Table.Rows.Remove(dvwHolidays(0).Row)
                End If
            Next

            FillHolidays()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub FillHolidays()

        Try
            dvwHolidays.RowFilter = String.Empty
            dgvHolidays.DataSource = dvwHolidays
            dgvHolidays.Columns("Description").HeaderText = "Special Date"
            dgvHolidays.Columns("CalendarStyle").HeaderText = "Calendar Style"

            ' Columns 1 and 2 (Description and CalendarStyle, by table order) are auto-sized only
            ' when no saved column layout exists.
            If Not dgvHolidays.ColumnsSaved Then
                dgvHolidays.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvHolidays.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub EnableNext()
        Try
            ' Step one needs at least one holiday row and step two at least one selected building.
            ' An empty holiday list therefore keeps Next disabled.
            Me.btnNext.Enabled = (Me.pnlWizard1.Visible AndAlso Me.dgvHolidays.RowCount > 0) _
                OrElse (Me.pnlWizard2.Visible AndAlso Me.dgvBuildings.SelectedRows.Count > 0)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
