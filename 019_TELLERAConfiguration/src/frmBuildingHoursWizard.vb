' Runs a three-step wizard that applies one hours change to many buildings over many dates. The
' dates panel collects unique dates into adteDates, the buildings panel moves rows between two
' grids by flipping each row's Selected flag in dvwBuildings, and the hours panel picks open/close
' times, closed or open. MoveNext and MovePrevious move between the panels by toggling their
' visibility, and EnableNext gates Next on the visible panel having rows. On Finish,
' CreateBuildingHours packs the selected buildings and dates into XML and sends them with the
' chosen option to one stored procedure, then closes with OK.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Public Class frmBuildingHoursWizard
    Inherits Common.BaseObjects.GenericForm

#Region " Fields "

    ''' <summary>
    ''' Holds the chosen dates as boxed Date values. GetDates adds only dates not already present,
    ''' so each date appears once, and every change here is shown by rebinding through
    ''' SetSelectedDates.
    ''' </summary>
    Private adteDates As New ArrayList
    ''' <summary>
    ''' Master list of buildings; each row's Selected column decides which grid shows it, and
    ''' MoveBuildings edits that column here while SetBuildings only shows copies.
    ''' </summary>
    Private dvwBuildings As DataView

    ''' <summary>
    ''' Rows with ID of zero or less never pass this filter, so they can't be offered as available
    ''' or moved by Add All, though the selected filter below does not exclude them.
    ''' </summary>
    Private strFilterAvailable As String = "Selected = " & ListType.Available & " AND ID > 0"
    Private strFilterSelected As String = "Selected = " & ListType.Selected

#End Region

#Region " Events "

    Private Sub frmBuildingHoursWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillForm()

    End Sub

    Private Sub btnAddDates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddDates.Click

        GetDates()

    End Sub

    Private Sub btnHolidays_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHolidays.Click

        ViewHolidays()

    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click

        Try

            adteDates.Clear()

            SetSelectedDates()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click

        Try

            For Each dgvr As DataGridViewRow In dgvSelectedDates.SelectedRows
                ' Column 2 carries the date value; ArrayList.Remove compares boxed dates by value,
                ' so the matching entry is dropped even though it is a different object.
                adteDates.Remove(CDate(dgvr.Cells(2).Value))
            Next

            Application.DoEvents()

            SetSelectedDates()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub dgvSelectedDates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvSelectedDates.Click

        Try

            If dgvSelectedDates.SelectedRows.Count <> 1 Then
                btnHolidays.Enabled = False
            Else
                ' Holidays is enabled only for a single selected row whose column 1 has text; a
                ' null cell counts as empty through Nz.
                btnHolidays.Enabled = Nz(dgvSelectedDates.RowSelected.Cells(1).Value, String.Empty).ToString.Length > 0
            End If

            ' This checks the grid's total row count, not the selection, so any click on a grid
            ' that has rows enables Remove.
            btnRemove.Enabled = dgvSelectedDates.Rows.Count > 0

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        MoveNext()

    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click

        MovePrevious()

    End Sub

    Private Sub btnBuildingsAddAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuildingsAddAll.Click

        MoveBuildings(ListAction.AddAll)

    End Sub

    Private Sub btnBuildingsAddSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuildingsAddSelected.Click, dgvBuildingsAvailable.DoubleClick

        MoveBuildings(ListAction.Add)

    End Sub

    Private Sub btnBuildingsRemoveSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuildingsRemoveSelected.Click, dgvBuildingsSelected.DoubleClick

        MoveBuildings(ListAction.Remove)

    End Sub

    Private Sub btnBuildingsRemoveAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuildingsRemoveAll.Click

        MoveBuildings(ListAction.RemoveAll)

    End Sub

    Private Sub dgvBuildingsAvailable_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvBuildingsAvailable.SelectionChanged, dgvBuildingsSelected.SelectionChanged

        ButtonControlBuildings()

    End Sub

    Private Sub rdoBuildingHours_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoBuildingHours.CheckedChanged, rdoClosed.CheckedChanged, rdoOpen.CheckedChanged

        ' Make open or close visible  or whether closed should also apply to virtual "buildings"

        Static bolResetting As Boolean

        Try

            ' The static flag makes nested entries return at once while a pass is running; its
            ' value persists across calls because it is Static.
            If Not bolResetting Then

                bolResetting = True

                ' Visibility follows whichever radio raised the event, so the hours panel shows
                ' only for the hours radio and the virtual-only box only for the closed radio.
                pnlBuildingHours.Visible = sender Is rdoBuildingHours
                chkVirtualOnly.Visible = sender Is rdoClosed

                If sender Is rdoBuildingHours Then
                    If pnlHours.Visible Then
                        timOpen.Focus()
                    End If
                End If

                ' A hidden virtual-only box is cleared so a value ticked under Closed is not sent
                ' after switching to another option.
                If Not chkVirtualOnly.Visible Then chkVirtualOnly.Checked = False

                bolResetting = False

            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub frmBuildingHoursWizard_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        ' Being Static and never reset, the flag lets only the first activation force the hours
        ' radio on; later activations keep the user's choice.
        Static bolBusy As Boolean

        Try

            If Not bolBusy Then

                bolBusy = True

                rdoBuildingHours.Checked = True ' sets visibility of controls

            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region " Methods "

    Private Sub FillForm()

        Try

            Cursor.Current = Cursors.WaitCursor

            ' Set text dependent on building name
            Me.Text = TELLERASettings.BuildingTitleSingular & " Hours Wizard"
            rdoBuildingHours.Text = "Set " & TELLERASettings.BuildingTitleSingular & " Hours"

            ' Get list of buildings
            dvwBuildings = List.Buildings(False, False, True, TELLERAUser.ID, False, True)
            SetBuildings()

            'Set form format to user's specified settings
            dgvSelectedDates.DateFormat = TELLERAUser.FormatDateShortPlusDay

            ' Setup dates
            SetSelectedDates()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub ButtonControlBuildings()

        Try

            btnBuildingsAddAll.Enabled = dgvBuildingsAvailable.Rows.Count > 0
            btnBuildingsAddSelected.Enabled = dgvBuildingsAvailable.SelectedRows.Count > 0
            btnBuildingsRemoveAll.Enabled = dgvBuildingsSelected.Rows.Count > 0
            btnBuildingsRemoveSelected.Enabled = dgvBuildingsSelected.SelectedRows.Count > 0

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub CreateBuildingHours()

        Dim dac As DataAccessComponent
        Dim prc As SqlClient.SqlParameterCollection
        Dim dst, dstDates As DataSet
        Dim drw As DataRow
        Dim dte As Date

        Try

            ' Validate input
            If pnlBuildingHours.Visible Then
                ' Either value counts as no time entered. Focus goes to the field before the
                ' throw, and the Catch below reports the error while the wizard stays on the hours
                ' panel.
                If timOpen.TimeSelected = Nothing OrElse timOpen.TimeSelected = #1/2/1900# Then
                    timOpen.Focus()
                    Throw New Exception("Open Time is required.", Variables.TELLERAException)
                End If

                If timClose.TimeSelected = Nothing OrElse timClose.TimeSelected = #1/2/1900# Then
                    timClose.Focus()
                    Throw New Exception("Close Time is required.", Variables.TELLERAException)
                End If
            End If

            Cursor.Current = Cursors.WaitCursor

            ' Create components
            dac = New DataAccessComponent
            ' Parameters are added to the component's own collection, which Execute receives
            ' below.
            prc = dac.ParameterCollection

            ' Create data containers
            dst = New DataSet("Buildings")
            dstDates = New DataSet("Dates")

            dst.Tables.Add("Data")
            ' Attribute mapping makes GetXml write each row as a Data element with an ID attribute
            ' under a Buildings root, for example a Data element with ID="5" for building 5.
            dst.Tables("Data").Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            dstDates.Tables.Add("Data")
            dstDates.Tables("Data").Columns.Add("Date", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

            ' Add buildings
            For Each dgvr As DataGridViewRow In dgvBuildingsSelected.Rows
                drw = dst.Tables("Data").NewRow
                ' Column 1 of the selected grid holds the building ID, the same column
                ' MoveBuildings reads.
                drw("ID") = dgvr.Cells(1).Value
                dst.Tables("Data").Rows.Add(drw)
            Next

            For Each dgvr As DataGridViewRow In dgvSelectedDates.Rows
                dte = CDate(dgvr.Cells(2).Value)
                drw = dstDates.Tables("Data").NewRow
                ' The date is written as month, day and year joined by slashes with no zero
                ' padding, so the XML does not depend on the user's display date format.
                drw("Date") = Month(dte) & "/" & Microsoft.VisualBasic.DateAndTime.Day(dte) & "/" & Microsoft.VisualBasic.DateAndTime.Year(dte)
                dstDates.Tables("Data").Rows.Add(drw)
            Next

            ' Add parameters
            prc.Add("@DateList", SqlDbType.Xml).Value = dstDates.GetXml
            prc.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            prc.Add("@BuildingList", SqlDbType.Xml).Value = dst.GetXml

            ' Only the parameters for the checked option are added; options that are not chosen
            ' send nothing for their parameters.
            If rdoBuildingHours.Checked Then
                prc.Add("@OpenTime", SqlDbType.DateTime).Value = timOpen.TimeSelected
                prc.Add("@CloseTime", SqlDbType.DateTime).Value = timClose.TimeSelected
            ElseIf rdoClosed.Checked Then
                prc.Add("@Closed", SqlDbType.Bit).Value = 1
                prc.Add("@VirtualOnly", SqlDbType.Bit).Value = chkVirtualOnly.Checked
            ElseIf rdoOpen.Checked Then
                prc.Add("@Open", SqlDbType.Bit).Value = 1
            End If

            ' Runs only after both XML lists are built; a failure here goes to the Catch and the
            ' form stays open.
            dac.Execute("tellera_CFG_BuildingHours_Change", prc)

            ' Tidy up
            dst.Dispose()
            dst = Nothing
            dac.Dispose()
            dac = Nothing

            ' Setting OK before Close lets the caller see that the change was saved; Cancel closes
            ' without it.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub GetDates()

        Dim frmDates As Common.BaseObjects.frmDatePattern
        Dim adte As ArrayList
        Dim dte As Date

        Try

            ' The picker returns its chosen dates in DatesSelected only after an OK result; a
            ' cancelled picker leaves adteDates unchanged.
            frmDates = New Common.BaseObjects.frmDatePattern(-1)

            If frmDates.ShowDialog = Windows.Forms.DialogResult.OK Then

                adte = frmDates.DatesSelected

                For Each dte In adte
                    ' Skips dates already chosen, so picking an overlapping pattern twice adds
                    ' only the new dates.
                    If Not adteDates.Contains(dte) Then
                        adteDates.Add(dte)
                    End If
                Next

                SetSelectedDates()

            End If

            frmDates.Dispose()
            frmDates = Nothing

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub MoveBuildings(ByVal intAction As ListAction)

        Dim strFilter As String
        Dim intSelected As Integer

        Try

            Me.Cursor = Cursors.WaitCursor

            ' Starts empty so the Add and Remove cases can build a comma list by appending.
            strFilter = String.Empty

            Select Case intAction

                Case ListAction.AddAll
                    intSelected = ListType.Selected
                    strFilter = strFilterAvailable
                Case ListAction.Add
                    intSelected = ListType.Selected
                    For Each dgvr As DataGridViewRow In dgvBuildingsAvailable.SelectedRows
                        ' Collects IDs from column 1, for example rows with IDs 3 and 7 give
                        ' "3,7," and then, after the trailing comma is cut, "ID In (3,7)".
                        strFilter = strFilter & dgvr.Cells(1).Value & ","
                    Next
                    ' With no selected rows nothing is changed; the Finally still restores the
                    ' cursor.
                    If strFilter.Length = 0 Then Exit Sub
                    strFilter = Mid(strFilter, 1, strFilter.Length - 1)
                    strFilter = "ID In (" & strFilter & ")"
                Case ListAction.RemoveAll
                    intSelected = ListType.Available
                    strFilter = strFilterSelected
                Case ListAction.Remove
                    intSelected = ListType.Available
                    For Each dgvr As DataGridViewRow In dgvBuildingsSelected.SelectedRows
                        strFilter = strFilter & dgvr.Cells(1).Value & ","
                    Next
                    If strFilter.Length = 0 Then Exit Sub
                    strFilter = Mid(strFilter, 1, strFilter.Length - 1)
                    strFilter = "ID In (" & strFilter & ")"

            End Select

            ' The filter narrows dvwBuildings to just the rows to move, so the loop below updates
            ' only those.
            dvwBuildings.RowFilter = strFilter

            ' Change the Selected value for the selections
            For Each dvr As DataRowView In dvwBuildings
                dvr.BeginEdit()
                dvr("Selected") = intSelected
            Next

            ' Commits the edits started by BeginEdit; the filter stays on dvwBuildings, which does
            ' not matter because SetBuildings copies the whole table.
            dvwBuildings.Table.AcceptChanges()

            SetBuildings()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub SetBuildings()

        Dim dvwAvailable, dvwSelected As DataView

        Try

            ' Each grid gets its own copy of the full table, so the view filter left by
            ' MoveBuildings is ignored and the two grids can filter independently without touching
            ' the master rows.
            dvwAvailable = New DataView(dvwBuildings.Table.Copy)
            dvwSelected = New DataView(dvwBuildings.Table.Copy)

            dvwAvailable.Sort = dvwBuildings.Sort
            dvwSelected.Sort = dvwBuildings.Sort

            ' Available
            dvwAvailable.RowFilter = strFilterAvailable

            dgvBuildingsAvailable.DataSource = dvwAvailable
            ' The header shows the plural building title with the visible row count, refreshed on
            ' every move.
            dgvBuildingsAvailable.Columns(0).HeaderText = TELLERASettings.BuildingTitlePlural & " (" & dgvBuildingsAvailable.Rows.Count & ")"

            ' Auto-sizing runs only when no saved column layout exists, so a user's saved widths
            ' are kept.
            If Not dgvBuildingsAvailable.ColumnsSaved Then
                dgvBuildingsAvailable.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            ' Selected
            dvwSelected.RowFilter = strFilterSelected

            dgvBuildingsSelected.DataSource = dvwSelected
            dgvBuildingsSelected.Columns(0).HeaderText = TELLERASettings.BuildingTitlePlural & " (" & dgvBuildingsSelected.Rows.Count & ")"

            If Not dgvBuildingsSelected.ColumnsSaved Then
                dgvBuildingsSelected.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

            ' Button and Next states are recomputed after rebinding because the row counts have
            ' just changed.
            ButtonControlBuildings()
            EnableNext()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub SetSelectedDates()

        Try

            Cursor.Current = Cursors.WaitCursor

            ' Rebuilds the date grid from the whole adteDates list each time; column 1 and column
            ' 2 of the result are read by the click handler, Remove and ViewHolidays.
            dgvSelectedDates.DataSource = SetHolidayBuildingClosures(-1, adteDates)
            dgvSelectedDates.Columns(0).HeaderText = "Dates (" & dgvSelectedDates.Rows.Count & ")"

            ' Rebinding clears the selection, so the buttons that need a selected row start
            ' disabled until the next grid click.
            btnHolidays.Enabled = False
            btnRemove.Enabled = False
            EnableNext()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try

    End Sub

    Private Sub EnableNext()

        Try

            ' On the hours panel neither branch runs, so Next keeps the enabled state it had on
            ' the buildings step.
            If pnlDates.Visible Then
                btnNext.Enabled = dgvSelectedDates.Rows.Count > 0
            End If

            If pnlBuildings.Visible Then
                btnNext.Enabled = dgvBuildingsSelected.Rows.Count > 0
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub MoveNext()

        Try

            ' Panels are checked from last to first so each click advances exactly one step;
            ' checking dates first would reveal buildings and then advance again in the same call.
            If pnlHours.Visible Then
                ' On success this closes the form; on a validation or save error the hours panel
                ' stays visible for another try.
                CreateBuildingHours()
            End If

            If pnlBuildings.Visible Then

                pnlHours.Visible = True
                pnlBuildings.Visible = False

                ' The hours step is the last one, so Next becomes Finish and the next click
                ' reaches CreateBuildingHours.
                btnNext.Text = "&Finish"

                If pnlBuildingHours.Visible() Then
                    timOpen.Focus()
                End If

            End If

            If pnlDates.Visible Then
                pnlBuildings.Visible = True
                pnlDates.Visible = False
            End If

            btnPrevious.Visible = True
            EnableNext()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub MovePrevious()

        Try

            ' Buildings is checked before hours so one click goes back one step; the reverse order
            ' would move from hours to buildings and then straight on to dates.
            If pnlBuildings.Visible Then
                pnlDates.Visible = True
                pnlBuildings.Visible = False
                ' Previous is hidden only on the first step; MoveNext shows it again.
                btnPrevious.Visible = False
            End If

            If pnlHours.Visible Then
                pnlBuildings.Visible = True
                pnlHours.Visible = False
            End If

            ' Any step reached by going back is not the last one, so the caption reverts from
            ' Finish.
            btnNext.Text = "&Next >"
            EnableNext()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub ViewHolidays()

        Dim frmH As Common.BaseObjects.frmHolidays

        Try

            ' The button is normally disabled without a single selection, but this check also
            ' covers calls made when no row is selected.
            If dgvSelectedDates.SelectedRows.Count = 0 Then
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Opens the holiday view for the highlighted date from column 2, modal to the MDI
            ' parent.
            frmH = New Common.BaseObjects.frmHolidays(CDate(dgvSelectedDates.RowSelected.Cells(2).Value), -1)
            frmH.ShowDialog(Me.MdiParent)
            frmH.Dispose()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
